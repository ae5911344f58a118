Imports EVNEFEN

' Families, children, the waiting list, online enrolments, recycle bin and global changes (JOBS.md
' J09 to J14), each on a centre of its own made by the program's setup. They work on the program's
' globals, so they run one at a time with the other database tests.
<Collection("Program database")>
Public Class JobsFamiliesTests
    Implements IClassFixture(Of StandInServers), IDisposable

    Private Const Admin As String = Server & ";Database=administration"
    Private Db As String
    ' Keys of the rows a test starts from (the program's key columns hold GUIDs).
    Private Const ClassGuid As String = "9f4c2a1e-0000-4000-8000-00000000c1a5"
    Private Const PriorityGuid As String = "9f4c2a1e-0000-4000-8000-00000000f001"
    Private Const SessionGuid As String = "9f4c2a1e-0000-4000-8000-000000005e55"
    Private Const FamilyGuid As String = "9f4c2a1e-0000-4000-8000-00000000fa01"
    Private Const ChildGuid As String = "9f4c2a1e-0000-4000-8000-00000000c001"
    Private Const ImmGuid As String = "9f4c2a1e-0000-4000-8000-00000000d001"

    ' The rows a report viewer shows, as "column=value" texts.
    Private Shared Function Shown(viewer As Form) As List(Of String)
        Dim grid = Descendants(viewer).OfType(Of DataGridView)().First()
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
            Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) $"{grid.Columns(c.ColumnIndex).Name}={c.FormattedValue}"))).ToList()
    End Function

    ' A new centre as the first start makes it, with the Kindy class and its Full day session.
    Private Sub NewCentre(name As String)
        Db = "evnefen_jobsfamilies_" & name
        SetUpCentre(Db)
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        CentreSettingsManager.Initialise()
        Execute(gblConnectionString,
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, TypeOfCare) VALUES ('{ClassGuid}', 1, 'KIN', 'Kindy Room', 1, 0), ('{PriorityGuid}', 10, 'CRK', 'Child at Risk', 1, NULL)",
                $"INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish, Hours, Cost, Visible) VALUES ('{SessionGuid}', 'Full Day', '{ClassGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 8, 95, 1)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Db IsNot Nothing Then
            Execute(Admin, $"DELETE FROM Enrolment_Details WHERE CentreGuid = '{clsCentreDetails.CentreGUID}'")
            Execute(Server, $"DROP DATABASE IF EXISTS {Db}")
        End If
        If gblXMLFileName IsNot Nothing Then File.Delete(gblXMLFileName & ".xml")
    End Sub

    Private Shared Sub AddFamily(guid As String, surname As String, firstName As String)
        Execute(gblConnectionString, $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, Visible) VALUES ('{guid}', '{surname}', '{firstName}', 1)")
    End Sub

    <Fact>
    Public Sub J09_AFamilyIsAddedFoundEditedAndDeletedWithItsChild()
        NewCentre("j09")
        AddFamily(FamilyGuid, "Tran", "Van")
        Using form As New frmParent(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            ' A new family on the screen's opening row, guardian and partner.
            form.txtGuardianSurname.Text = "Nguyen"
            form.txtGuardianFirstname.Text = "Anh"
            form.txtDOB.Text = "1985-04-03"
            form.txtGuardianSuburb.Text = "Ashgrove"
            form.txtGuardianState.Text = "QLD"
            form.txtGuardianPostCode.Text = "4060"
            form.txtPartnerSurname.Text = "Nguyen"
            form.txtPartnerFirstName.Text = "Binh"
            form.btnSave.PerformClick()
            Dim newFamily = CStr(Scalar("Select FamilyGuid From Families Where GuardiansSurname = 'Nguyen' And PartnersFirstName = 'Binh' And Visible = True"))
            Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{ChildGuid}', '{newFamily}', 'Minh', 'Nguyen', 1)")

            ' Found in the list, edited and saved.
            Dim pick = Sub(name As String) form.DataGridView1.CurrentCell = form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) $"{r.Cells(0).Value}" = name).Cells(0)
            pick("Nguyen Anh")
            Assert.Equal("ASHGROVE", form.txtGuardianSuburb.Text)
            form.txtGuardianPhone.Text = "07 3366 1234"
            form.btnSave.PerformClick()
            Assert.Equal("07 3366 1234", Scalar($"Select GuardiansHomePhone From Families Where FamilyGuid = '{newFamily}'"))
            ' Another family picked in the list asks first to save an edit (answered Yes).
            form.txtGuardianPhone.Text = "07 3366 9999"
            form.DataGridView1.Focus()
            pick("Tran Van")
            Assert.Equal("07 3366 9999", Scalar($"Select GuardiansHomePhone From Families Where FamilyGuid = '{newFamily}'"))
            pick("Nguyen Anh")

            ' Deleted (a family listed after it moves up): the family leaves the list, and it and its
            ' child are hidden.
            form.btnDelete.PerformClick()
            Assert.DoesNotContain(form.DataGridView1.Rows.Cast(Of DataGridViewRow)(), Function(r) $"{r.Cells(0).Value}" = "Nguyen Anh")
            Assert.Equal("0|0", Scalar($"Select concat_ws('|', f.Visible, c.Visible) From Families f Join Children c On c.FamilyGuid = f.FamilyGuid Where f.FamilyGuid = '{newFamily}'"))
        End Using
    End Sub

    ' A family paid up but charged last week stays: deleting it is refused while it has
    ' transactions within the last three months.
    <Fact>
    Public Sub J09_AFamilyChargedLastWeekIsNotDeleted()
        NewCentre("j09recent")
        AddFamily(FamilyGuid, "Tran", "Van")
        Dim lastWeek = Today.AddDays(-7).ToString("yyyy-MM-dd")
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Minh', 'Tran', 1)",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, TransDate, EntryType, Amount, FeeGenerated) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '{lastWeek}', 2, 95, 1), ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '{lastWeek}', 1, 95, 0)")
        Dim messages As New List(Of String)
        Using form As New frmParent(), modal As New ModalHandler(Sub(f)
                                                                     messages.Add(f.Text & ": " & MessageText(f))
                                                                     AnswerYes(f)
                                                                 End Sub)
            form.Show()
            form.DataGridView1.CurrentCell = form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) $"{r.Cells(0).Value}" = "Tran Van").Cells(0)
            form.btnDelete.PerformClick()
        End Using
        Assert.Contains("Unable to Delete: Transactions on file within last 3 months", messages)
        Assert.NotEqual(0, CInt(Scalar($"Select Visible From Families Where FamilyGuid = '{FamilyGuid}'")))
    End Sub

    <Fact>
    Public Sub J10_AChildIsAddedOnTheOpeningRowAndItsImmunisationIsSaved()
        NewCentre("j10")
        AddFamily(FamilyGuid, "Nguyen", "Anh")
        Execute(gblConnectionString, $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Text1, Visible) VALUES ('{ImmGuid}', 15, 'M02-0', 'Diphtheria', '2', 1)")
        Using form As New frmChildren(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.cmbFamily.SelectedValue = FamilyGuid
            form.txtChildSurname.Text = "Nguyen"
            form.txtChildFirstname.Text = "Minh"
            form.txtDOB.Text = "2021-05-01"
            form.rdoFemale.Checked = True
            form.btnSave.PerformClick()
            Dim newChild = CStr(Scalar($"Select ChildrenGuid From Children Where FamilyGuid = '{FamilyGuid}' And FirstName = 'Minh' And Gender = 'F'"))
            ' The same name again is refused ("already ... in the system") and leaves no row to save.
            form.btnAddNew.PerformClick()
            form.cmbFamily.SelectedValue = FamilyGuid
            form.txtChildSurname.Text = "Nguyen"
            form.txtChildFirstname.Text = "Minh"
            form.txtDOB.Text = "2022-06-01"
            form.btnSave.PerformClick()

            gblChildGuid = New Guid(newChild)
            form.SyncWithChildID()
            form.TabControl1.SelectedTab = form.TabImm
            Dim row = form.gdxImmunisations.GetRow(0)
            Assert.Equal("Diphtheria", row.Cells("Name").Value)
            ' The status is picked from its list (blank, Yes, N/A) in the stored column.
            Assert.True(form.gdxImmunisations.RootTable.Columns("ImmunisationStatus").HasValueList)
            row.Cells("ImmunisationStatus").Value = "Yes"
            form.btnSave.PerformClick()
            Assert.Equal("Yes", Scalar($"Select ImmunisationStatus From Child_Immunisations Where ChildGuid = '{newChild}' And ClassificationGuid = '{ImmGuid}'"))
            Assert.Equal(1L, CLng(Scalar("Select Count(*) From Children")))
        End Using
    End Sub

    ' A save asked for on closing that fails validation keeps the screen open with the edit.
    <Fact>
    Public Sub J10_AChildsEditThatFailsValidationOnClosingIsKeptOnScreen()
        NewCentre("j10v")
        AddFamily(FamilyGuid, "Nguyen", "Anh")
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, DOB, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Minh', 'Nguyen', '2021-05-01', 1)")
        Dim declining = False
        Using form As New frmChildren(), modal As New ModalHandler(Sub(f) If declining Then f.Close() Else AnswerYes(f))
            form.Show()
            gblChildGuid = New Guid(ChildGuid)
            form.SyncWithChildID()
            form.txtDOB.Text = "31/02/2021"
            form.Close()
            Assert.False(form.IsDisposed)
            Assert.Equal("31/02/2021", form.txtDOB.Text)
            declining = True
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TheBondScreenOpensOnTheChildAndItsRegisterShowsTheBond()
        NewCentre("bonds")
        AddFamily(FamilyGuid, "Nguyen", "Anh")
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Minh', 'Nguyen', 1)")
        Dim register As List(Of String) = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmBondAdd Then
                                                CType(f, frmBondAdd).txtAmount.Text = "250"
                                                CType(f, frmBondAdd).butSave.PerformClick()
                                                f.Close()
                                            ElseIf TypeOf f Is frmReportsViewer Then
                                                register = Shown(f)
                                                f.Close()
                                            Else
                                                f.Close()
                                            End If
                                        End Sub),
              form As New frmBonds(New Guid(ChildGuid), "Nguyen Minh")
            form.Show()
            Assert.Equal("Nguyen Minh", form.cmbChildren.Text)
            form.butBondInvoice.PerformClick()
            form.butPrintRegister.PerformClick()
        End Using
        Assert.Contains("Bond=250", Assert.Single(register))
    End Sub

    <Fact>
    Public Sub J11_APendingFamilysChildGoesOnTheWaitingListAndIntoItsReport()
        NewCentre("j11")
        Using form As New frmWaitingListFamilies(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            For Each parent In {"Lee Tom", "Smith Jane"}
                form.btnAddNew.PerformClick()
                form.txtParentSurname.Text = parent.Split(" "c)(0)
                form.txtParentFirstname.Text = parent.Split(" "c)(1)
                form.btnSave.PerformClick()
            Next
            ' Smith, entered by mistake, is picked in the list (Lee listed after it) and deleted.
            form.dgParents.CurrentCell = form.dgParents.Rows(1).Cells(0)
            Assert.Equal("Smith", form.txtParentSurname.Text)
            form.btnDelete.PerformClick()
        End Using
        Dim pendingFamily = CStr(Scalar("Select group_concat(WaitingListPendingFamiliesGuid) From WaitingListPendingFamilies"))
        Assert.Equal("Lee", Scalar($"Select ParentLastName From WaitingListPendingFamilies Where WaitingListPendingFamiliesGuid = '{pendingFamily}'"))
        Using form As New frmWaitingListChildren()
            form.Show()
            form.cmbFamily.SelectedValue = pendingFamily
            form.txtChildSurname.Text = "Lee"
            form.txtChildFirstname.Text = "Lily"
            form.txtDOB.Text = "2022-03-03"
            form.rdoFemale.Checked = True
            form.btnSave.PerformClick()
        End Using

        ' The entry dialog from the waiting list: dates, priority, and Monday's session.
        Dim dayShown As String = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmWaitingListEntry Then
                                                Dim entry = CType(f, frmWaitingListEntry)
                                                entry.cmbChild.SelectedIndex = 1
                                                entry.txtDateApplied.Text = "2026-12-01"
                                                entry.txtDateRequired.Text = "2027-03-01"
                                                entry.cmbPriority.SelectedIndex = 1
                                                entry.butInsert.PerformClick()
                                                Dim day = entry.grdDaysRequired.GetRow(0)
                                                day.Cells("DayNumber").Value = 1
                                                day.Cells("SessionGuid").Value = SessionGuid
                                                dayShown = day.Cells("DayNumber").Text & "/" & day.Cells("SessionGuid").Text
                                                entry.butSave.PerformClick()
                                            Else
                                                f.Close()
                                            End If
                                        End Sub),
              form As New frmWaitingList()
            form.Show()
            CType(form.tabPending.Parent, TabControl).SelectedTab = form.tabPending
            form.butAddPending.PerformClick()
        End Using
        Assert.Equal("Monday/KIN - Full Day", dayShown)
        Assert.Equal($"1|{SessionGuid}|0", Scalar("Select concat_ws('|', DayNumber, SessionGuid, ExistingChild) From WaitingListDays"))

        Dim report As List(Of String) = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmReportsViewer Then report = Shown(f)
                                            f.Close()
                                        End Sub),
              form As New frmWaitingListReport()
            form.Show()
            form.lbClasses.SelectedIndex = 0
            form.btnPrint.PerformClick()
        End Using
        Dim line = Assert.Single(report)
        Assert.Contains("ChildsName=(P) Lee Lily (Lee Tom)", line)
        Assert.Contains("Mon=True", line)

        ' The child's day row picked on the pending tab is transferred: family and child become real
        ' ones, joined by the family's number, and Monday becomes a booking.
        Using modal As New ModalHandler(Sub(f) f.Close()), form As New frmWaitingList()
            form.Show()
            CType(form.tabPending.Parent, TabControl).SelectedTab = form.tabPending
            form.GridEX2.SelectedItems.Add(0)
            form.butTransferToExisting.PerformClick()
        End Using
        Assert.Equal("Lee|Lily|F|1|1", Scalar("Select concat_ws('|', f.GuardiansSurname, c.FirstName, c.Gender, c.FamilyID = f.ID, b.DayOfWeekNo) From Families f Join Children c On c.FamilyGuid = f.FamilyGuid Join BookingsTemplate b On b.ChildGuid = c.ChildrenGuid"))
    End Sub

    ' A child on the waiting list born 20 May 2022 is 3Y 9M on 9 March 2026, the date the report's
    ' ages are taken at: her tenth month is not yet complete.
    <Fact>
    Public Sub J11_TheWaitingListReportGivesEachChildsAgeInCompletedMonths()
        NewCentre("j11age")
        AddFamily(FamilyGuid, "Lee", "Tom")
        Execute(gblConnectionString,
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, DOB, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Lily', 'Lee', '2022-05-20', 1)",
                $"INSERT INTO WaitingListDays (WaitingListDaysGuid, ChildGuid, SessionGuid, DayNumber, ExistingChild) VALUES (UUID(), '{ChildGuid}', '{SessionGuid}', 1, 1)")
        Dim report As List(Of String) = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmReportsViewer Then report = Shown(f)
                                            f.Close()
                                        End Sub),
              form As New frmWaitingListReport()
            form.Show()
            form.lbClasses.SelectedIndex = 0
            form.chkPrintAgeAsAt.Checked = True
            form.dtpAsAt.Value = #3/9/2026#
            form.btnPrint.PerformClick()
        End Using
        Assert.Contains("CurrentAge=3Y 9M", Assert.Single(report))
    End Sub

    ' A pending child left as Not stated (the screen's default) is not stored as female.
    <Fact>
    Public Sub J11_APendingChildLeftAsGenderNotStatedIsNotStoredAsFemale()
        NewCentre("j11gender")
        Using form As New frmWaitingListChildren()
            form.Show()
            form.txtChildSurname.Text = "Lee"
            form.txtChildFirstname.Text = "Sam"
            form.rdoNotStated.Checked = True
            form.btnSave.PerformClick()
        End Using
        Assert.Equal("N", Scalar("Select ChildGender From WaitingListPendingChildren Where ChildFirstName = 'Sam'"))
    End Sub

    ' A date applied that is not a date stops the entry's save: the message shows, the entry stays
    ' open and no day is written.
    <Fact>
    Public Sub J11_AWaitingListEntryWithABadDateAppliedWritesNoDay()
        NewCentre("j11baddate")
        Execute(gblConnectionString, $"INSERT INTO WaitingListPendingChildren (WaitingListPendingChildrenGuid, ChildLastName, ChildFirstName) VALUES ('{ChildGuid}', 'Lee', 'Lily')")
        Dim messages As New List(Of String)
        Dim started = False
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f IsNot frmWaitingListEntry Then
                                                messages.Add(MessageText(f))
                                                f.Close()
                                            ElseIf Not started Then
                                                started = True
                                                Dim entry = CType(f, frmWaitingListEntry)
                                                entry.cmbChild.SelectedIndex = 1
                                                entry.txtDateApplied.Text = "2026-13-45"
                                                entry.txtDateRequired.Text = "2027-03-01"
                                                entry.cmbPriority.SelectedIndex = 1
                                                entry.butInsert.PerformClick()
                                                entry.grdDaysRequired.GetRow(0).Cells("DayNumber").Value = 1
                                                entry.grdDaysRequired.GetRow(0).Cells("SessionGuid").Value = SessionGuid
                                                ' Saved after this handler returns, so that it can close the message.
                                                entry.BeginInvoke(New MethodInvoker(AddressOf entry.butSave.PerformClick))
                                            ElseIf messages.Count > 0 Then
                                                f.Close()
                                            End If
                                        End Sub),
              form As New frmWaitingList()
            form.Show()
            CType(form.tabPending.Parent, TabControl).SelectedTab = form.tabPending
            form.butAddPending.PerformClick()
        End Using
        Assert.Contains("Invalid Date", messages)
        Assert.Equal(0, CInt(Scalar("Select count(*) From WaitingListDays")))
    End Sub

    <Fact>
    Public Sub J12_AnEnrolmentReceivedFromAParentIsImportedAsAFamilyAndChild()
        NewCentre("j12")
        ' What the parent's online form leaves in the administration database.
        Execute(Admin, "INSERT INTO Enrolment_Details (Enrolment_DetailsGuid, CentreGuid, EnrolmentStatus, GuardiansFirstName, GuardiansSurname, GuardiansDOB, GuardiansCRN, " &
                       "GuardiansStreet, GuardiansSuburb, GuardiansState, GuardiansPostcode, PartnersFirstname, Child1Firstname, Child1Surname, Child1DOB, Child1Gender, Child1CRN, Child1AllergiesComment, Child1LDCMon) " &
                       $"VALUES ('{Guid.NewGuid()}', '{clsCentreDetails.CentreGUID}', 'Received', 'Priya', 'Patel', '1988-07-21', '555666777A', '9 Fig St', 'BARDON', 'QLD', '4065', 'Raj', 'Asha', 'Patel', '2022-09-09', 'Female', '777888999B', 'Eggs', '1')")
        Using form As New frmOnlineEnrolments(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.DataGridView1.Rows(0).Selected = True
            Assert.Equal("(LDC)  Mo", form.txtDaysRequired.Text.Trim())
            form.butImport.PerformClick()
            Assert.Equal(0, form.DataGridView1.Rows.Count)
        End Using
        Dim imported = CStr(Scalar("Select FamilyGuid From Families Where CRN = '555666777A' And GuardiansSurname = 'Patel' And PartnersFirstName = 'Raj'"))
        Assert.Equal(imported & "|Asha|F|Eggs", Scalar("Select concat_ws('|', FamilyGuid, FirstName, Gender, Allergies) From Children Where CRN = '777888999B'"))
        ' The new family has its number, which the child's FamilyID joins on.
        Assert.Equal("1|1", Scalar("Select concat_ws('|', f.ID, c.FamilyID = f.ID) From Families f Join Children c On c.FamilyGuid = f.FamilyGuid Where c.CRN = '777888999B'"))
        Assert.Equal("Approved|" & imported, Scalar($"Select concat_ws('|', EnrolmentStatus, FamilyGuid) From Enrolment_Details Where CentreGuid = '{clsCentreDetails.CentreGUID}'", Admin))
    End Sub

    <Fact>
    Public Sub J13_AFamilyAndAPriorityAreTakenBackFromTheRecycleBin()
        NewCentre("j13")
        Execute(gblConnectionString, $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, Visible) VALUES ('{FamilyGuid}', 'Tran', 'Van', 0)",
                $"UPDATE Classifications SET Visible = 0 WHERE ClassificationsGuid = '{PriorityGuid}'")
        Using form As New frmGlobalRestoreFamilies(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            Assert.Equal("Tran", Assert.Single(form.GridEX1.GetRows()).Cells("GuardiansSurname").Value)
            form.GridEX1.GetRow(0).Cells("Selected").Value = True
            form.butRestore.PerformClick()
        End Using
        Using form As New frmRestoreClassifications()
            form.Show()
            Dim row = form.GridEX1.GetRows().Single(Function(r) $"{r.Cells("Name").Value}" = "Child at Risk")
            Assert.Equal("WaitingListPriorityType", row.Cells("Category").Value)
            row.Cells("Selected").Value = True
            form.butRestore.PerformClick()
            Assert.DoesNotContain(form.GridEX1.GetRows(), Function(r) $"{r.Cells("Name").Value}" = "Child at Risk")
        End Using
        Assert.Equal("1|1", Scalar($"Select concat_ws('|', f.Visible, c.Visible) From Families f, Classifications c Where f.FamilyGuid = '{FamilyGuid}' And c.ClassificationsGuid = '{PriorityGuid}'"))
    End Sub

    <Fact>
    Public Sub J14_AFamilyAddedOnItsScreenGetsABPayCodeAndIsListedWithItsChild()
        NewCentre("j14")
        Using form As New frmParent(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            form.txtGuardianSurname.Text = "Patel"
            form.txtGuardianFirstname.Text = "Priya"
            form.txtDOB.Text = "1988-07-21"
            form.btnSave.PerformClick()
        End Using
        Dim family = CStr(Scalar("Select FamilyGuid From Families Where GuardiansSurname = 'Patel'"))
        Using form As New frmChildren(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.cmbFamily.SelectedValue = family
            form.txtChildSurname.Text = "Patel"
            form.txtChildFirstname.Text = "Asha"
            form.txtDOB.Text = "2022-09-09"
            form.rdoFemale.Checked = True
            form.btnSave.PerformClick()
        End Using
        Using form As New frmGlobalAssignBpayCodes()
            form.Show()
            form.butUpdate.PerformClick()
        End Using
        Dim code = CStr(Scalar($"Select BPayReferenceNumber From Families Where FamilyGuid = '{family}'"))
        Assert.NotEmpty(code)

        ' The BPay list joins each child to its family by the family's number.
        Dim list As List(Of String) = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmReportsViewer Then list = Shown(f)
                                            f.Close()
                                        End Sub),
              form As New frmBPayList()
            form.Show()
            form.btnPrint.PerformClick()
        End Using
        Assert.Equal($"FamilyName=PATEL Priya|ChildName=PATEL Asha|BPayCode={code}", Assert.Single(list))
    End Sub

    <Fact>
    Public Sub J14_DeletingChildrenHidesOnlyTheTickedChild()
        NewCentre("delchild")
        AddFamily(FamilyGuid, "Able", "Jo")
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Amy', 'Able', 1), (UUID(), '{FamilyGuid}', 'Ben', 'Baker', 1)")
        Using form As New frmGlobalDeleteChildren(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            Assert.Equal(2, form.GridEX1.RowCount)
            form.GridEX1.GetRow(1).Cells("Selected").Value = True
            form.butDelete.PerformClick()
        End Using
        Assert.Equal("Able", Scalar("Select group_concat(Surname) From Children Where Visible = True"))
    End Sub

    <Fact>
    Public Sub J10_TheGlobalLookupFindsAChildByAParentsNameAndMakesItTheCurrentChild()
        NewCentre("lookup")
        Dim brown = Guid.NewGuid().ToString()
        AddFamily(FamilyGuid, "Nguyen", "Anh")
        AddFamily(brown, "Brown", "Bob")
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Minh', 'Tran', 1), (UUID(), '{brown}', 'Ben', 'Brown', 1)")
        gblChildGuid = Guid.Empty
        Using form As New frmGlobalLookup()
            form.Show()
            form.txtSearch.Text = "nguyen"
            form.butSearch.PerformClick()
            Assert.Equal(1, form.DataGridView1.Rows.Count)
            form.butSelect.PerformClick()
        End Using
        Assert.Equal(New Guid(ChildGuid), gblChildGuid)
    End Sub

    <Fact>
    Public Sub J10_AChildCopiedToANewCentreTakesItsFamilyAlongOnce()
        ' The new centre, made by its own first start.
        Const Target As String = Server & ";Database=evnefen_jfcopy"
        SetUpCentre("evnefen_jfcopy")
        Dim targetCentre = clsCentreDetails.CentreGUID
        Try
            NewCentre("copy")
            AddFamily(FamilyGuid, "Tran", "Van")
            Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Minh', 'Tran', 1)")
            Using form As New frmCopyToNewCentre()
                form.ChildGuidToBeCopied = ChildGuid
                form.Show()
                Assert.Equal("Minh Tran", form.lblChild.Text)
                ' Its connection, typed where the user default "CentreConnectionString" fills it in.
                form.txtConnection.Text = Target
                form.butCopy.PerformClick()
                Assert.Equal("Child copied to the new centre", form.lblResult.Text)
                form.butCopy.PerformClick()
                Assert.Equal("Child already exists at the new centre", form.lblResult.Text)
            End Using
            Assert.Equal($"{targetCentre}|{targetCentre}|Minh|1", Scalar("Select concat_ws('|', f.CentreGuid, c.CentreGuid, c.FirstName, count(*)) From Children c Join Families f On f.FamilyGuid = c.FamilyGuid", Target))
        Finally
            Execute(Server, "DROP DATABASE IF EXISTS evnefen_jfcopy")
        End Try
    End Sub

    <Fact>
    Public Sub EmptyingTheFamilyBinKeepsAFamilyWhoseChildIsStillShown()
        NewCentre("bin")
        Execute(gblConnectionString, $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, Visible) VALUES ('{FamilyGuid}', 'Tran', 'Van', 0)",
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Mai', 'Tran', 1)")
        Using form As New frmGlobalRestoreFamilies()
            form.Show()
            form.GridEX1.GetRow(0).Cells("Selected").Value = True
            form.butEmptyRecycleBin.PerformClick()
            Dim confirm = Application.OpenForms.OfType(Of frmEmptyBinConfirmation)().Single()
            confirm.txtAnswer.Text = "remove"
            confirm.butConfirm.PerformClick()
            Assert.EndsWith("Child Found", form.GridEX1.GetRow(0).Cells("GuardiansFirstName").Text)
        End Using
        Assert.Equal("1|1", Scalar($"Select concat_ws('|', f.Visible, c.Visible) From Families f Join Children c On c.FamilyGuid = f.FamilyGuid Where f.FamilyGuid = '{FamilyGuid}'"))
    End Sub

    <Fact>
    Public Sub EmptyingTheFamilyBinAfterARestoreKeepsTheRestoredFamily()
        NewCentre("binrestore")
        Execute(gblConnectionString, $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, Visible) VALUES ('{FamilyGuid}', 'Tran', 'Van', 0)")
        Using form As New frmGlobalRestoreFamilies(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            form.GridEX1.GetRow(0).Cells("Selected").Value = True
            form.butRestore.PerformClick()
            ' The restored family is still ticked when the bin is emptied.
            form.butEmptyRecycleBin.PerformClick()
            Dim confirm = Application.OpenForms.OfType(Of frmEmptyBinConfirmation)().Single()
            confirm.txtAnswer.Text = "remove"
            confirm.butConfirm.PerformClick()
        End Using
        Assert.True(CBool(Scalar($"Select Visible From Families Where FamilyGuid = '{FamilyGuid}'")))
    End Sub
End Class

Imports EVNEFEN
Imports MySql.Data.MySqlClient

' The screens work on the program's globals (gblConnectionString, gblDBConnector), so these tests
' run one at a time on a scratch database of their own.
<Collection("Program database")>
Public Class FormsATests
    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
    Private Const Db As String = "evnefen_formsa_tests"

    ' Columns as the program's create routine (frmUpdateDataStructure butCreateNew) makes them.
    Private Shared ReadOnly Tables As String() = {
        "Classifications (ClassificationsGuid VarChar(50) PRIMARY KEY, ID Integer, CentreGuid VarChar(50), TypeID Integer, Code VarChar(12), Name VarChar(50), SubsidyValue Decimal(10,4), IncludesGST TinyInt(1) DEFAULT 0, Text1 VarChar(50), Text2 VarChar(50), Maximum Integer, Comments MediumText, CCSEligible TinyInt(1) DEFAULT 0, Visible TinyInt(1) DEFAULT 0, TypeOfCare Integer, ModifiedOn DateTime, ModifiedBy VarChar(50))",
        "Sessions (SessionsGuid VarChar(50) PRIMARY KEY, ClassGuid VarChar(50), Name VarChar(50), Hours Decimal(10,4), Cost Decimal(10,4), Start DateTime, Finish DateTime, Visible TinyInt(1) DEFAULT 0)",
        "Families (FamilyGuid VarChar(50) PRIMARY KEY, ID Integer, CentreGuid VarChar(50), GuardiansSurname VarChar(50), GuardiansFirstName VarChar(50), PartnersSurname VarChar(50), PartnersFirstName VarChar(50), Visible TinyInt(1) DEFAULT 0)",
        "Children (ChildrenGuid VarChar(50) PRIMARY KEY, ID Integer, FamilyGuid VarChar(50), CentreGuid VarChar(50), CRN VarChar(20), FirstName VarChar(50), Surname VarChar(50), DOB DateTime, Visible TinyInt(1) DEFAULT 0)",
        "CCSEnrolments (CCSEnrolmentsGuid VarChar(50) PRIMARY KEY, ChildGuid VarChar(50), EnrolmentId VarChar(50), ArrangementStartDate DateTime)",
        "CentreDetails (CentreDetailsGuid VarChar(50) PRIMARY KEY, Name VarChar(50))",
        "UserDetails (UserDetailsGuid VarChar(50) PRIMARY KEY, LastMessageTimeStamp VarChar(50))",
        "UserDefaults (UserDefaultsGuid VarChar(50) PRIMARY KEY, ModifiedOn DateTime, ModifiedBy VarChar(50), UserCurrentLocation VarChar(50), UserOption1 VarChar(255), UserOption2 VarChar(255), UserOption3 VarChar(255), UserOption4 VarChar(255), UserOption5 VarChar(255), UserOption6 VarChar(255), UserOption7 VarChar(255))"}

    Private Shared Sub Execute(connection As String, ParamArray sql As String())
        Using conn As New MySqlConnection(connection)
            conn.Open()
            For Each s In sql
                Using cmd As New MySqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Shared Function Scalar(sql As String) As Object
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' A fresh database with the program's tables, made the program's current database.
    Private Shared Function UseDatabase(name As String, ParamArray rows As String()) As String
        Execute(Server, $"DROP DATABASE IF EXISTS {name}", $"CREATE DATABASE {name}")
        Dim connection = $"{Server};Database={name}"
        Execute(connection, Tables.Select(Function(t) "CREATE TABLE " & t).ToArray())
        If rows.Length > 0 Then Execute(connection, rows)
        gblXMLDB = New XMLDBNEW With {.DatabaseName = name}
        gblDBConnector = New MySqlDB(gblXMLDB)
        gblConnectionString = connection
        clsCentreDetails.CentreGUID = "centre-1"
        Return connection
    End Function

    <Fact>
    Public Sub AReligionAddedOnItsCodeFormIsInTheChildScreensReligionList()
        UseDatabase(Db)
        ' The DataSet as frmClassificationCodes hands it to its code forms.
        Dim ds As New DataSet()
        Dim codes = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = 2 and Visible = true order by Name")
        codes.TableName = "Classifications"
        ds.Tables.Add(codes)

        Using form As New frmReligion(ds)
            form.Show()
            form.txtShortCode.Text = "BUD"
            form.txtDescription.Text = "Buddhism"
            form.btnSave.PerformClick()
            Assert.Equal(DialogResult.OK, form.DialogResult)
        End Using

        ' The query the child screen fills its religion list with.
        Dim list = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name FROM Classifications WHERE TypeID = 2 and Visible = True ORDER BY Name")
        Assert.Equal({"Buddhism"}, list.AsEnumerable().Select(Function(r) r("Name").ToString()))
        Assert.Equal(1, codes.Rows.Count)
    End Sub

    <Fact>
    Public Sub TheLookupReturnsTheRowPickedAmongTheRowsTheCallerLetsIn()
        Dim children As New DataTable("Children")
        children.Columns.Add("ChildrenGuid")
        children.Columns.Add("Surname")
        children.Columns.Add("Visible", GetType(Boolean))
        children.Rows.Add("a", "Smyth", False)
        children.Rows.Add("b", "Jones", True)
        children.Rows.Add("c", "Smith", True)

        Dim picked As DataRow = Nothing
        Using lookup As New frmLookupSingle("Children Lookup", children, "Surname", "Surname", "ChildrenGuid", "b")
            lookup.BindingSource1.Filter = "Visible = True"
            AddHandler lookup.Closed, Sub() picked = lookup.SelectedRow
            lookup.Show()
            Assert.Equal("b", CType(lookup.BindingSource1.Current, DataRowView)("ChildrenGuid"))
            lookup.txtSearch.Text = "Sm"
            Assert.Equal(1, lookup.BindingSource1.Count)
            lookup.btnOK.PerformClick()
        End Using
        Assert.Same(children.Rows(2), picked)
    End Sub

    <Fact>
    Public Sub TheGlobalLookupFindsAChildByAParentsNameAndMakesItTheCurrentChild()
        UseDatabase(Db,
            "INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, Visible) VALUES ('f1', 'Nguyen', 'Anh', 1), ('f2', 'Brown', 'Bob', 1)",
            "INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('11111111-1111-1111-1111-111111111111', 'f1', 'Minh', 'Tran', 1), ('22222222-2222-2222-2222-222222222222', 'f2', 'Ben', 'Brown', 1)")
        gblChildGuid = Guid.Empty

        Using form As New frmGlobalLookup()
            form.Show()
            form.txtSearch.Text = "nguyen"
            form.butSearch.PerformClick()
            Assert.Equal(1, form.DataGridView1.Rows.Count)
            form.butSelect.PerformClick()
        End Using
        Assert.Equal(New Guid("11111111-1111-1111-1111-111111111111"), gblChildGuid)
    End Sub

    <Fact>
    Public Sub CopyToNewCentreCopiesTheChildAndItsFamilyOnce()
        Dim target = UseDatabase(Db & "_new", "INSERT INTO CentreDetails VALUES ('new-centre', 'New')")
        UseDatabase(Db,
            "INSERT INTO Families (FamilyGuid, ID, CentreGuid, GuardiansSurname, Visible) VALUES ('f1', 7, 'old-centre', 'Tran', 1)",
            "INSERT INTO Children (ChildrenGuid, ID, FamilyGuid, CentreGuid, FirstName, Surname, DOB, Visible) VALUES ('c1', 9, 'f1', 'old-centre', 'Minh', 'Tran', '2021-05-01', 1)",
            $"INSERT INTO UserDefaults (UserDefaultsGuid, UserCurrentLocation, UserOption1) VALUES ('u1', 'CentreConnectionString', '{target}')")

        Using form As New frmCopyToNewCentre()
            form.ChildGuidToBeCopied = "c1"
            form.Show()
            Assert.Equal("Minh Tran", form.lblChild.Text)
            Assert.Equal(target, form.txtConnection.Text)
            form.butCopy.PerformClick()
            Assert.Equal("Child copied to the new centre", form.lblResult.Text)
            form.butCopy.PerformClick()
            Assert.Equal("Child already exists at the new centre", form.lblResult.Text)
        End Using

        gblConnectionString = target
        Assert.Equal("f1|new-centre|Minh", Scalar("Select concat_ws('|', FamilyGuid, CentreGuid, FirstName) From Children Where ChildrenGuid = 'c1'"))
        Assert.Equal(1L, Scalar("Select Count(*) From Children"))
        Assert.Equal("new-centre", Scalar("Select CentreGuid From Families Where FamilyGuid = 'f1' And ID Is Null"))
    End Sub

    <Fact>
    Public Sub DeletingChildrenHidesOnlyTheTickedChild()
        UseDatabase(Db, "INSERT INTO Children (ChildrenGuid, FirstName, Surname, Visible) VALUES ('11111111-1111-1111-1111-111111111111', 'Amy', 'Able', 1), ('22222222-2222-2222-2222-222222222222', 'Ben', 'Baker', 1)")

        Using form As New frmGlobalDeleteChildren()
            form.Show()
            Assert.Equal(2, form.GridEX1.RowCount)
            form.GridEX1.GetRow(1).Cells("Selected").Value = True
            form.DeleteSelectedChildren()
        End Using
        Assert.Equal("Able", Scalar("Select group_concat(Surname) From Children Where Visible = True"))
    End Sub

    <Fact>
    Public Sub RestoringAHiddenCodeBringsItBack()
        UseDatabase(Db, "INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible) VALUES ('r1', 2, 'CATH', 'Catholic', 0), ('r2', 2, 'NONE', 'No religion', 1)")

        Using form As New frmRestoreClassifications()
            form.Show()
            Assert.Equal(1, form.GridEX1.RowCount)
            Assert.Equal("ReligionType", form.GridEX1.GetRow(0).Cells("Category").Value)
            form.GridEX1.GetRow(0).Cells("Selected").Value = True
            form.butRestore.PerformClick()
            Assert.Equal(0, form.GridEX1.RowCount)
        End Using
        Assert.Equal(2L, Scalar("Select Count(*) From Classifications Where Visible = True"))
    End Sub

    <Fact>
    Public Sub TheClassListShowsTheSessionsOfTheClassAndDeletingAClassHidesItsSessions()
        UseDatabase(Db,
            "INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible) VALUES ('k1', 1, 'BAB', 'Babies', 1), ('k2', 1, 'TOD', 'Toddlers', 1), ('r1', 2, 'NONE', 'No religion', 1)",
            "INSERT INTO Sessions (SessionsGuid, ClassGuid, Name, Visible) VALUES ('s1', 'k1', 'Full Day', 1), ('s2', 'k1', 'Half Day', 1), ('s3', 'k2', 'Full Day', 1)")

        Using form As New frmClassList()
            form.Show()
            Assert.Equal(2, form.dgvClasses.Rows.Count)
            Assert.Equal(2, form.dgvSessions.Rows.Count)
            form.btnDeleteClass.PerformClick()
            Assert.Equal(1, form.dgvClasses.Rows.Count)
            Assert.Equal(1, form.dgvSessions.Rows.Count)
        End Using
        Assert.Equal("k2", Scalar("Select group_concat(ClassificationsGuid) From Classifications Where TypeID = 1 And Visible = True"))
        Assert.Equal("s3", Scalar("Select group_concat(SessionsGuid) From Sessions Where Visible = True"))
    End Sub

    <Fact>
    Public Sub ClosingAnAdminMessageMarksItReadForTheUser()
        UseDatabase(Db, "INSERT INTO UserDetails VALUES ('user-1', '5')")
        clsCentreDetails.KMLoginUserID = "user-1"
        clsCentreDetails.KMLoginUserLastMessageTimeStamp = 5

        Using form As New frmMessage With {.MessageTimeStamp = 9}
            form.Show()
            form.Close()
        End Using
        Assert.Equal(9L, clsCentreDetails.KMLoginUserLastMessageTimeStamp)
        Assert.Equal("9", Scalar("Select LastMessageTimeStamp From UserDetails Where UserDetailsGuid = 'user-1'"))
    End Sub

    <Fact>
    Public Sub BuildingTheComponentsGivesNewRowsTheirGuidKey()
        UseDatabase(Db)
        Using form As New frmCreateDBComponents()
            form.Show()
            form.butBuild.PerformClick()
            Assert.Equal("Complete", form.lblStatus.Text)
        End Using
        Execute(gblConnectionString, "INSERT INTO Children (ChildrenGuid, Surname) VALUES ('', 'Keyless')")
        Assert.Equal(36, Scalar("Select ChildrenGuid From Children Where Surname = 'Keyless'").ToString().Length)
    End Sub
End Class

Imports EVNEFEN
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient

' Centre setup lists, database tools, recycle bin and global changes (JOBS.md J06-J08, J13, J14),
' through the screens on a scratch database of their own.
<Collection("Program database")>
Public Class JobsListsTests
    Implements IDisposable

    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
    Private Const Db As String = "evnefen_jobslists_tests"

    ' Columns as the program's create routines make them.
    Private Shared ReadOnly Tables As String() = {
        "CustomReports (CustomReportsGuid VarChar(50) PRIMARY KEY, Name VarChar(50), FirstColumn VarChar(50), FirstColumnWidth Decimal(10,4), RowHeight Decimal(10,4), Heading1 VarChar(50), Heading2 VarChar(50), Heading3 VarChar(50), Heading4 VarChar(50), Heading5 VarChar(50), Heading6 VarChar(50), Heading7 VarChar(50), Heading8 VarChar(50), Width1 Decimal(10,4), Width2 Decimal(10,4), Width3 Decimal(10,4), Width4 Decimal(10,4), Width5 Decimal(10,4), Width6 Decimal(10,4), Width7 Decimal(10,4), Width8 Decimal(10,4))",
        "Families (FamilyGuid VarChar(50) PRIMARY KEY, ID Integer, GuardiansSurname VarChar(50), GuardiansFirstName VarChar(50), Visible TinyInt(1) DEFAULT 0)",
        "Children (ChildrenGuid VarChar(50) PRIMARY KEY, ID Integer, FamilyGuid VarChar(50), FirstName VarChar(50), Surname VarChar(50), Visible TinyInt(1) DEFAULT 0)",
        "Classifications (ClassificationsGuid VarChar(50) PRIMARY KEY, TypeID Integer, Code VarChar(12), Name VarChar(50), Text1 VarChar(50), Text2 VarChar(50), Visible TinyInt(1) DEFAULT 0)",
        "ThirdParties (thirdPartiesGuid VarChar(50) PRIMARY KEY, ID Integer, Title VarChar(50), FirstName VarChar(50), Surname VarChar(50), Street VarChar(50), SuburbGuid VarChar(50), MobilePhone VarChar(50), Organisation VarChar(50), Email VarChar(50))",
        "AccountTransactions (AccountTransactionsGuid VarChar(50) PRIMARY KEY, ThirdPartyGuid VarChar(50))",
        "Sessions (SessionsGuid VarChar(50) PRIMARY KEY, ClassGuid VarChar(50), Name VarChar(50), Hours Decimal(10,4), Cost Decimal(10,4), Start DateTime, Finish DateTime, Visible TinyInt(1) DEFAULT 0)",
        "Child_Immunisations (Child_ImmunisationsGuid VarChar(50) PRIMARY KEY, ChildGuid VarChar(50), ClassificationGuid VarChar(50), ImmunisationStatus VarChar(50))",
        "List (ListGuid VarChar(50) PRIMARY KEY, ID Integer, Name VarChar(50), Type Integer)",
        "ListFamily (ListFamilyGuid VarChar(50) PRIMARY KEY, ListGuid VarChar(50), FamilyGuid VarChar(50))"}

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

    Private Shared Sub UseDatabase(ParamArray rows As String())
        Execute(Server, $"DROP DATABASE IF EXISTS {Db}", $"CREATE DATABASE {Db}")
        gblConnectionString = $"{Server};Database={Db}"
        Execute(gblConnectionString, Tables.Select(Function(t) "CREATE TABLE " & t).ToArray())
        If rows.Length > 0 Then Execute(gblConnectionString, rows)
        gblXMLDB = New XMLDBNEW With {.DatabaseName = Db}
        gblDBConnector = New MySqlDB(gblXMLDB)
        clsCentreDetails.CentreGUID = "centre-1"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Execute(Server, $"DROP DATABASE IF EXISTS {Db}")
    End Sub

    ' Closes the message box a job ends with, from inside its own modal loop.
    Private Shared Function ClosingMessageBoxes() As Timer
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal).ToList()
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Return closer
    End Function

    ' Answers Yes to the question a job asks, from inside its own modal loop.
    Private Shared Function AnsweringYes() As Timer
        Dim answerer As New Timer With {.Interval = 100}
        AddHandler answerer.Tick, Sub()
                                      For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal).ToList()
                                          box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick()
                                      Next
                                  End Sub
        answerer.Start()
        Return answerer
    End Function

    <Fact>
    Public Sub AThirdPartyEnteredHereCanBeDeleted()
        UseDatabase("INSERT INTO ThirdParties (thirdPartiesGuid, FirstName, Organisation) VALUES ('t1', 'Kim', 'Dept of Education')")

        Using form As New frmThirdPartyDetails(), answerer = AnsweringYes()
            form.Show()
            ' Row 0 is the blank row that stands for a new organisation.
            form.grdThirdParties.Rows(1).Selected = True
            form.btnDelete.PerformClick()
        End Using
        Assert.Equal(0L, Scalar("Select Count(*) From ThirdParties"))
    End Sub

    <Fact>
    Public Sub AFamilyListNamedInItsGridIsSavedAndShownAgain()
        UseDatabase()

        Using form As New frmFamilyList(), closer = ClosingMessageBoxes()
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
            closer.Stop()
            Using yes = AnsweringYes()
                form.btnRemove.PerformClick()
            End Using
        End Using
        Assert.Equal("Term 2 families", Scalar("Select Group_Concat(IfNull(Name, '?')) From List"))
    End Sub

    <Fact>
    Public Sub TheFirstCustomRollSetupIsSavedOnANewDatabase()
        UseDatabase()
        ' The key trigger the program gives every table.
        gblDBConnector.CreateTrigger("CustomReports", "CustomReportsGuid")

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
        UseDatabase("INSERT INTO Families (FamilyGuid, GuardiansSurname, Visible) VALUES ('f1', 'Nguyen', 1)",
                    "INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('c1', 'f1', 'Minh', 'Tran', 1), ('c2', 'gone', 'Ben', 'Brown', 1)")

        Using form As New frmFileCleanup()
            form.Show()
            form.TabControl1.SelectedTab = form.tpOrphans
            form.butOrphanChildren.PerformClick()
            Assert.Equal(1, form.GridEX1.RowCount)
            Assert.Equal("c2", form.GridEX1.GetRow(0).Cells("PrimaryGuid").Value)
            form.GridEX1.GetRow(0).Cells("Selected").Value = True
            form.butDeleteChildren.PerformClick()
        End Using
        Assert.Equal("c1", Scalar("Select group_concat(ChildrenGuid) From Children"))
    End Sub

    <Fact>
    Public Sub ADeletedSessionCanBeTickedAndRestored()
        UseDatabase("INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible) VALUES ('k1', 1, 'BAB', 'Babies', 1)",
                    "INSERT INTO Sessions (SessionsGuid, ClassGuid, Name, Visible) VALUES ('s1', 'k1', 'Full Day', 1), ('s2', 'k1', 'Half Day', 0)")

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
        UseDatabase("INSERT INTO Child_Immunisations (Child_ImmunisationsGuid, ChildGuid, ImmunisationStatus) VALUES ('i1', 'c1', 'Yes'), ('i2', 'c2', 'N/A')")

        Using form As New frmGlobalImmunisationReset(), closer = ClosingMessageBoxes()
            form.Show()
            form.txtRemove.Text = "remove details"
            form.butRemoveDetails.PerformClick()
        End Using
        Assert.Equal(0L, Scalar("Select Count(*) From Child_Immunisations"))
    End Sub
End Class

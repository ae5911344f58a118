Imports EVNEFEN
Imports MySql.Data.MySqlClient

Public Class ReportDataSetTests
    Private Const Server As String = "server=127.0.0.1;user id=evnefen;password=evnefen;SslMode=Disabled"
    Private Const Db As String = "evnefen_reportdataset_tests"

    Private Shared Function Open(ParamArray sql() As String) As MySqlConnection
        Dim connection As New MySqlConnection(Server)
        connection.Open()
        For Each s In {"DROP DATABASE IF EXISTS " & Db, "CREATE DATABASE " & Db, "USE " & Db}.Concat(sql)
            Using command As New MySqlCommand(s, connection)
                command.ExecuteNonQuery()
            End Using
        Next
        Return connection
    End Function

    Private Shared Function Connect() As MySqlConnection
        Return New MySqlConnection(Server & ";database=" & Db)
    End Function

    <Fact>
    Public Sub IsCaseViewerAdaptersFillTheViewerDataSet()
        Using Open("CREATE TABLE ISCase (ID INT PRIMARY KEY, ChgDate DATETIME, ChgUser SMALLINT, CCBApprovalID VARCHAR(20), ISCaseID VARCHAR(15), EnrolmentID VARCHAR(20), ISCaseStartDate DATETIME, ISCaseEndDate DATETIME, Status VARCHAR(20), ISCaseType VARCHAR(20), ISReviewDate DATETIME, AllowedNonFTFHours VARCHAR(10), NonFTFHoursBalance VARCHAR(10), CareProvision VARCHAR(20), CareEnviromentName VARCHAR(20), IARegion VARCHAR(20), IPFirstName VARCHAR(20), IPLastName VARCHAR(20), IAOrgName VARCHAR(20))",
                   "CREATE TABLE CCMSEnrolments (FaCSIAEnrolmentID VARCHAR(20), Type VARCHAR(10), Status VARCHAR(20), ChildFirstName VARCHAR(20), ChildLastName VARCHAR(20))",
                   "CREATE TABLE ISCaseHours (ISCaseID VARCHAR(15), FACSIAEnrolmentID VARCHAR(50), DayOfCare VARCHAR(30), PaymentType VARCHAR(30), DayHours VARCHAR(10))",
                   "CREATE TABLE ISCasePaymentType (ISCaseID VARCHAR(15), FACSIAEnrolmentID VARCHAR(50), Payment INT, PaymentType VARCHAR(30), Period VARCHAR(30), Hours VARCHAR(10), Tolerance VARCHAR(10), Balance VARCHAR(10))",
                   "INSERT INTO ISCase (ID, ISCaseID, EnrolmentID, Status, ISCaseStartDate) VALUES (1, 'C1', 'E1', 'Approved', '2024-01-08'), (2, 'C2', 'E9', 'Approved', '2024-01-08')",
                   "INSERT INTO CCMSEnrolments VALUES ('E1', 'CWA', 'CONFIR', 'Ann', 'Lee')",
                   "INSERT INTO ISCaseHours VALUES ('C1', 'E1', 'Monday', 'Subsidy', '5.5'), ('C1', 'E1', 'Tuesday', 'Subsidy', '4')",
                   "INSERT INTO ISCasePaymentType VALUES ('C1', 'E1', 120, 'Subsidy', 'Weekly', '9.5', '1', '0')")
        End Using
        Dim data As New dsISS()
        Dim cases As New dsISSTableAdapters.ISCaseViewerTableAdapter() With {.Connection = Connect()}
        Dim days As New dsISSTableAdapters.ISCaseDaysViewerTableAdapter() With {.Connection = Connect()}
        Dim payments As New dsISSTableAdapters.ISCasePaymentTypeViewerTableAdapter() With {.Connection = Connect()}

        ' A case whose enrolment is not on file is left out of the viewer (inner join).
        Assert.Equal(1, cases.Fill(data.ISCaseViewer))
        Dim c = data.ISCaseViewer.FindByID(1)
        Assert.Equal("Ann", c.ChildFirstName)
        Assert.Equal(New Date(2024, 1, 8), c.ISCaseStartDate)
        Assert.Equal(2, days.Fill(data.ISCaseDaysViewer))
        Assert.Equal(1, payments.Fill(data.ISCasePaymentTypeViewer))
        Dim p = CType(data.ISCasePaymentTypeViewer.Rows(0), dsISS.ISCasePaymentTypeViewerRow)
        Assert.Equal("120", p.Payment)
        Assert.Equal(1, data.ISCaseDaysViewer.Select("ISCaseID = 'C1' and DayOfCare = 'Monday'").Length)
    End Sub

    <Fact>
    Public Sub ListMembersReachTheirFamilyOnlyWhenItIsListed()
        Using Open("CREATE TABLE Families (ID INT PRIMARY KEY, GuardiansSurname VARCHAR(30), GuardiansFirstName VARCHAR(30), EMail VARCHAR(50), PrintStatement TINYINT(1), Visible TINYINT(1))",
                   "CREATE TABLE ListFamily (ListFamilyGuid VARCHAR(50), ID INT, ListGuid VARCHAR(50), ListID INT, FamilyID INT, FamilyGuid VARCHAR(50))",
                   "INSERT INTO Families VALUES (1, 'Smith', 'Ann', 'a@x', 0, 1), (2, 'Brown', 'Bob', 'b@x', 1, 1), (3, 'Gone', 'Cy', 'c@x', 0, 0)",
                   "INSERT INTO ListFamily (ListFamilyGuid, ListID, FamilyID) VALUES ('g1', 7, 1), ('g2', 7, 3)")
        End Using
        Dim data As New dsReports()
        Dim families As New dsReportsTableAdapters.FamiliesTableAdapter() With {.Connection = Connect()}
        Dim members As New dsReportsTableAdapters.ListFamilyTableAdapter() With {.Connection = Connect()}

        ' Only visible families are listed, by surname.
        Assert.Equal(2, families.Fill(data.Families))
        Assert.Equal("Brown", data.Families(0).GuardiansSurname)
        Assert.True(data.Families(0).PrintStatement)
        Assert.Equal("Smith", data.Families(1).GuardiansSurname)

        Assert.Equal(2, members.Fill(data.ListFamily))
        Dim rows = CType(data.ListFamily.Select("ListID = 7", "FamilyID"), dsReports.ListFamilyRow())
        Assert.Equal("Smith", rows(0).FamiliesRow.GuardiansSurname)
        Assert.Null(rows(1).FamiliesRow)

        ' A new member is written back by the adapter and an unticked one removed.
        Dim added = data.ListFamily.NewListFamilyRow()
        added.ListID = 7
        added.FamilyID = 2
        data.ListFamily.AddListFamilyRow(added)
        rows(1).Delete()
        Assert.Equal(2, members.Update(data.ListFamily))
        Dim again As New dsReports()
        members.Fill(again.ListFamily)
        Assert.Equal("1,2", String.Join(",", again.ListFamily.Select("", "FamilyID").Select(Function(r) r("FamilyID"))))
    End Sub
End Class

Imports System.Reflection
Imports EVNEFEN
Imports OfficeOpenXml

Public Class ExcelTests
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

    <Fact>
    Public Sub QldCensusExportWritesTheHeadingsAndOneCodedRowPerChild()
        Dim children As New DataTable()
        For Each column In {"Firstname", "FamilyName", "DateOfBirth", "Sex", "IndigenousStatus", "Disability", "NESB", "StreetAddress", "Suburb",
                            "Postcode", "State", "HoursEnrolledPreSchool", "HoursAttendedPreSchool", "PreschoolProgramRepeatIndicator", "HealthCareCard"}
            children.Columns.Add(column)
        Next
        children.Rows.Add("Ann", "Lee", "1/02/2020", "F", "Neither", "No", "No", "1 Main St", "Ashgrove", "4060", "QLD", "15", "12", "No", "Yes")
        children.Rows.Add("Bob", "Ray", "3/04/2020", "M", "Aboriginal", "Yes", "Yes", "2 High St", "Bardon", "4065", "QLD", "30", "28", "Yes", "No")
        Vars.gblXMLDB.DatabaseLocation = "C:\KMData\km.xml"

        Dim file As String
        Using form As New frmQLDCensus(), closer = ClosingMessageBoxes()
            GetType(frmQLDCensus).GetField("dtChildDetails", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, children)
            GetType(frmQLDCensus).GetMethod("butCreateExcellFile_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.butCreateExcellFile, EventArgs.Empty})
            file = form.lblAttachMessage2.Text.Substring("Name of file is ".Length)
        End Using
        ' Mono opens the backslashes of this Windows name as folders (MONO_IOMAP); it is read and removed there.
        file = file.Replace("\"c, IO.Path.DirectorySeparatorChar)

        Try
            Using package As New ExcelPackage(New FileInfo(file))
                Dim sheet = package.Workbook.Worksheets.First()
                Assert.Equal({"Firstname", "FamilyName", "DateOfBirth", "Sex"}, Enumerable.Range(1, 4).Select(Function(c) sheet.Cells(1, c).Text))
                Assert.Equal("HealthCareCard", sheet.Cells(1, 16).Text)
                ' Ann: female (2), neither Aboriginal nor Torres Strait Islander (4), no disability
                ' (2), fee 0, health care card (1).
                Assert.Equal({"Ann", "Lee", "1/02/2020", "2", "4", "2", "2", "1 Main St", "Ashgrove", "4060", "QLD", "15", "12", "0", "2", "1"},
                             Enumerable.Range(1, 16).Select(Function(c) sheet.Cells(2, c).Text))
                Assert.Equal({"Bob", "1", "1", "1", "1"}, {1, 4, 5, 6, 7}.Select(Function(c) sheet.Cells(3, c).Text))
                Assert.Equal("", sheet.Cells(4, 1).Text)
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class

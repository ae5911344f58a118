' Lets the user pick one or more class classifications and prints a Crystal report of their
' sessions. Load fills the list box from Classifications rows of the class type. The select-all
' button toggles selection, using its own caption as the state. Print turns the selected rows'
' GUIDs into an SQL IN list, queries the joined class and session data, and shows the report in a
' modal viewer.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmClassesAndSessionsReport
    Dim dsReportDataSet As New DataSet
    Dim dtReportDataTable As DataTable

    Private Sub frmClassesAndSessionsReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & CStr(TypeOfClassification.ClassType) & " order by Name")

        dt.TableName = "Class"
        dsReportDataSet.Tables.Add(dt)

        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"
    End Sub

    Private Sub butSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click
        ' The caption doubles as toggle state: "All" selects every item and flips to "Clear", and
        ' any other caption deselects every item and flips back.
        If butSelectAll.Text = "All" Then
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub

    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click
        Dim ClassIDs As String = ""
        For Each row As DataRowView In lbClasses.SelectedItems
            ' Each GUID is quoted, with backslashes and single quotes doubled, so two selected
            ' rows build 'g1','g2', with a trailing comma.
            ClassIDs &= "'" & row.Item("ClassificationsGUID").ToString().Replace("\", "\\").Replace("'", "''") & "',"
        Next
        ' With nothing selected, no query runs and no report opens.
        If ClassIDs = "" Then Exit Sub
        ' Dropping the trailing comma gives, for example, ClassificationsGUID in ('g1','g2').
        ClassIDs = " ClassificationsGUID in (" & ClassIDs.TrimEnd(",") & ")"

        Dim strSQL As String = _
                    "  Select     concat(Classifications.Name, '  (Max ',Classifications.Maximum, ')') as ClassName, Classifications.ClassificationsGUID, " & vbCrLf & _
                    "                                Sessions.Name as SessionName, Sessions.Hours, Sessions.Cost, DATE_FORMAT(Sessions.Start, '%H:%i') as Start, DATE_FORMAT(Sessions.Finish,  '%H:%i') as Finish " & vbCrLf & _
                    "                        From     Classifications INNER Join Sessions On Classifications.ClassificationsGUID = Sessions.ClassGUID" & vbCrLf & _
                    "                        WHERE    " & ClassIDs & " " & vbCrLf & _
                    "                        Order By Classifications.Name, Sessions.Hours "

        Dim dtTable = gblDBConnector.GetDataTable(strSQL)
        Dim report As New crtClassesAndSessions
        report.SetDataSource(dtTable)
        ' Formula text must be a Crystal string literal, hence the surrounding quotes and the
        ' doubled inner quotes.
        report.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        Dim objfrmReports As New frmReportsViewer(report, "Classes annd Sessions Report")
        objfrmReports.ShowDialog()
        ' ShowDialog blocks, so disposal runs only after the viewer has closed.
        objfrmReports.Dispose()
    End Sub
End Class

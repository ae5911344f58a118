''' <summary>
''' On load, lists attendance rows for children with at least NoOfDays rows in SelectedClass;
''' callers must set the public fields before showing the form.
''' </summary>
Public Class frmQKFSDetails
    Public AttendanceData As DataTable
    Public SelectedWeek As String
    Public NoOfDays As Integer
    Public SelectedClass As String
    Private Sub frmQKFSDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = String.Format(" Details for Week: {0}", SelectedWeek)
        ' Apostrophes are removed so each name can sit inside the single-quoted Select filter
        ' below.
        For Each item In AttendanceData.Rows
            item.item("Childsname") = item.item("Childsname").replace("'", "")
        Next
        For Each item In AttendanceData.Rows
            Dim dr = AttendanceData.Select(String.Format("Childsname = '{0}' and ClassGuid = '{1}' ", item.item("Childsname"), SelectedClass))
            ' With NoOfDays 3, a child whose name matches only two rows is skipped.
            If dr.Count >= NoOfDays Then
                ' The Absent column shows "Absent" only for a non-null true value and is blank
                ' otherwise.
                DataGridView1.Rows.Add(item.item("Childsname"), Format(item.item("TransDate"), "ddd dd/MM/yyyy"), item.item("ActualAttendance"), If(IsDBNull(item.item("Absent")) OrElse item.item("Absent") = False, "", "Absent"), item.item("IndigenousStatus"), item.item("HealthCareNo"), Format(item.item("DOB"), "dd/MM/yyyy"))
            End If
        Next
    End Sub
End Class

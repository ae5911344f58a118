' Shows a pick list of visible children alongside their family's guardian details, loaded once
' when the form opens. Double-clicking a single row records that child's ID and family ID in the
' public fields and returns OK, so a caller can read them after the dialog closes.
Option Explicit On

Public Class frmChildParentList

    Public SelectedFamilyID As Integer
    Public SelectedChildID As Integer

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        FillListView()
    End Sub
    Private Sub FillListView()
        Dim tbl As DataTable
        Dim rw As DataRow
        Dim li As ListViewItem

        lvEnrolments.Items.Clear()
        ' The inner join on FamilyID drops any child without a matching family; rows sort by child
        ' surname, then first name.
        tbl = gblDBConnector.GetDataTable("SELECT Children.ID, Children.FamilyID, Children.CRN as ChildCRN, Children.Surname, Children.DOB, Children.FirstName,Children.ChildServiceClientID, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansDOB, Families.CRN, Families.ParentGuardianServiceClientID From Children,Families where Children.FamilyID = Families.ID and Children.Visible = " & gblDBConnector.GetBool(True) & " order by Children.Surname, Children.FirstName")
        For Each rw In tbl.Rows
            ' Column 0 holds the child ID, which the double-click handler parses.
            li = New ListViewItem(rw("ID").ToString)
            li.SubItems.Add(rw("Surname").ToString & " " & rw("FirstName").ToString)
            li.SubItems.Add(rw("ChildCRN").ToString)
            li.SubItems.Add(DBDateToString(rw("DOB")))
            li.SubItems.Add(rw("ChildServiceClientID").ToString)
            ' This is column index 5, read back as the family ID.
            li.SubItems.Add(rw("FamilyID").ToString)
            li.SubItems.Add(rw("GuardiansSurname").ToString & " " & rw("GuardiansFirstName").ToString)
            li.SubItems.Add(rw("CRN").ToString)
            li.SubItems.Add(DBDateToString(rw("GuardiansDOB")))
            li.SubItems.Add(rw("ParentGuardianServiceClientID").ToString)


            lvEnrolments.Items.Add(li)
        Next
    End Sub
    Private Sub lvEnrolments_DoubleClick(sender As Object, e As EventArgs) Handles lvEnrolments.DoubleClick
        Dim li As ListViewItem
        ' No selection or several selected rows leaves the dialog open and the fields unchanged.
        If lvEnrolments.SelectedItems.Count <> 1 Then
            Return
        Else
            li = lvEnrolments.SelectedItems.Item(0)

            SelectedChildID = CInt(li.SubItems.Item(0).Text)
            SelectedFamilyID = CInt(li.SubItems.Item(5).Text)
            Me.DialogResult = DialogResult.OK

        End If
    End Sub


End Class

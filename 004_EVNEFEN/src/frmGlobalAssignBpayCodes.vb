' Loads visible families and their BPay reference numbers into a grid, and saves new references
' through a MySQL adapter. The update button fills only rows with no reference, and the grid
' column button replaces the current row's reference after the user confirms. Each candidate from
' AssignBPayNumber is first looked up in Families, and a candidate that already exists is dropped
' without a retry. The load handler must run first, because both buttons use the adapter and
' dataset it creates.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports EVNEFEN.CentreSettingsManager
Imports System.Collections.Generic
Imports Janus.Windows.GridEX
Imports System.Data.Common

Public Class frmGlobalAssignBpayCodes
    Dim cnFamiliyConnection As MySqlConnection
    Dim adpFamilyDataApt As MySqlDataAdapter
    Dim dsFamilyDataSet As DataSet
    Dim cbFamilies As MySqlCommandBuilder
    Dim WeeksToUpload As Integer

    Private Sub frmGlobalAssignBpayCodes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cnFamiliyConnection = New MySqlConnection(gblConnectionString)
        adpFamilyDataApt = New MySqlDataAdapter("Select FamilyGuid, BPayReferenceNumber, concat_ws(' ',GuardiansSurname, GuardiansFirstName) as FamilyName From Families Where Visible = True Order By GuardiansSurname, GuardiansFirstName", cnFamiliyConnection)
        ' The command builder derives the UPDATE statement from this select, and both Update calls
        ' below depend on that statement.
        cbFamilies = New MySqlCommandBuilder(adpFamilyDataApt)
        dsFamilyDataSet = New DataSet

        adpFamilyDataApt.Fill(dsFamilyDataSet, "dtFamilies")
        grdFamilies.DataSource = dsFamilyDataSet.Tables("dtFamilies")
        ' The maximum counts every row, but the bar advances only for rows that get a new
        ' reference, so it can stop short of full.
        pgbFamilies.Maximum = dsFamilyDataSet.Tables("dtFamilies").Rows.Count

        Dim settings As IReadOnlyDictionary(Of String, Object) = CentreSettingsManager.GetAll(False)
        ' Falls back to 1 when the "BPay" setting is absent.
        WeeksToUpload = CInt(settings.GetOrDefault("BPay", 1))
    End Sub

    Private Sub butUpdate_Click(sender As Object, e As EventArgs) Handles butUpdate.Click
        Dim NewBPayRef As String
        Dim strSQL As String
        butUpdate.Enabled = False
        pgbFamilies.Value = 0
        NewBPayRef = ""
        For Each dtRow As DataRow In dsFamilyDataSet.Tables("dtFamilies").Rows
            If IsDBNull(dtRow?.Item("BPayReferenceNumber")) Then
                NewBPayRef = AssignBPayNumber()
                strSQL = String.Format("Select BPayReferenceNumber From Families Where BPayReferenceNumber = {0}", NewBPayRef)
                ' If the candidate already exists, the row keeps its null reference and a later
                ' run will try again.
                If IsNothing(gblDBConnector.GetSQLValue(strSQL)) Then
                    dtRow.Item("BPayReferenceNumber") = NewBPayRef
                    pgbFamilies.Value += 1
                End If
            End If
        Next dtRow
        ' All changed rows are sent in one Update, after the loop ends.
        adpFamilyDataApt.Update(dsFamilyDataSet.Tables("dtFamilies"))
        butUpdate.Enabled = True
        butUpdate.Text = "Complete"
    End Sub

    Private Sub grdReports_ColumnButtonClick(sender As Object, e As ColumnActionEventArgs) Handles grdFamilies.ColumnButtonClick
        Dim NewBPayRef As String
        Dim strSQL As String
        Dim Answer As MsgBoxResult
        Dim gdxRow As GridEXRow

        Answer = MessageBox.Show("Replace Bpay Reference?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Answer = MsgBoxResult.Yes Then
            NewBPayRef = AssignBPayNumber()
            gdxRow = grdFamilies.GetRow
            strSQL = String.Format("Select BPayReferenceNumber From Families Where BPayReferenceNumber = {0}", NewBPayRef)
            If IsNothing(gblDBConnector.GetSQLValue(strSQL)) Then
                ' The edit is ended before Update so the new value reaches the dataset row first.
                gdxRow.BeginEdit()
                gdxRow.Cells("BPayReferenceNumber").Value = NewBPayRef
                gdxRow.EndEdit()
                adpFamilyDataApt.Update(dsFamilyDataSet, "dtFamilies")
            End If
        End If
    End Sub

End Class

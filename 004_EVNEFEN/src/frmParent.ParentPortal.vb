Imports MySql.Data.MySqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Janus.Data
Imports Newtonsoft.Json
Imports MTGCCombobox
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices


Partial Public Class frmParent
    Inherits System.Windows.Forms.Form


    Private Sub butParentPortalAdd_Click(sender As Object, e As EventArgs) Handles butParentPortalAdd.Click

        '2021-10-15 - New login requires a valid email address to use on the Parent facing website.
        '2021-10-15 - We will run a simple validation on the email before sendng it to the users table on kindyplanner.
        If (Trim(dr("EMail").ToString).Length > 1 AndAlso Trim(dr("EMail").ToString).Contains("@") AndAlso dr("Email").ToString.Contains(".")) = False Then
            MsgBox("Email Address Not Valid", , "EMail Address")
            Exit Sub
        End If

        Dim Drow As DataRow = Nothing

        Dim Userstable As New DataTable() ' UsersTable
        Dim UsersCentrestable As New DataTable() ' UsersCentresTable
        Dim ds As New DataSet()

        Dim CentreGuid As String = clsCentreDetails.CentreGUID
        Dim CentreName As String = clsCentreDetails.CentreName
        Dim FamilyGuid = dr("FamilyGuid")

        Dim GuardiansFirstName As String = dr("GuardiansFirstName").ToString.Replace("'", "")
        Dim GuardiansSurname As String = dr("GuardiansSurname").ToString.Replace("'", "")
        Dim Username As String = Trim(dr("EMail"))
        Dim Password As String = "Reset"
        Dim Status As Integer = 1
        Dim ModifiedOn = Now
        Dim ModifiedBy As String = clsCentreDetails.KMLoginFullName

        '1. Check to see if the client details are in the users table
        '   -  If the details are in the Users table then obtain the Password
        '2. Add the client to the UsersCentres Table

        Try
            Using cn As New MySqlConnection(AdminManagerConnectionString)

                Dim sqlCmd As String = "Select * from UserDetails Where Username = @Username "
                Using da As New MySqlDataAdapter(sqlCmd, cn)
                    da.SelectCommand.Parameters.AddWithValue("@Username", Trim(UCase(dr("EMail"))))
                    Using cb As New MySqlCommandBuilder(da)
                        da.Fill(Userstable)
                        Userstable.TableName = "UserDetails"
                        ds.Tables.Add(Userstable)
                        If Userstable.Rows.Count = 0 Then
                            Drow = Userstable.NewRow
                        Else
                            Drow = Userstable.Rows(0)
                            Password = Userstable.Rows(0)("UserPassword")
                        End If

                        Drow("FamilyGuid") = dr("FamilyGuid")
                        Drow("GuardiansFirstName") = dr("GuardiansFirstName")
                        Drow("GuardiansSurname") = dr("GuardiansSurname")
                        Drow("Username") = dr("EMail")
                        Drow("UserPassword") = Password
                        Drow("ModifiedOn") = Now
                        Drow("ModifiedBy") = clsCentreDetails.KMLoginFullName

                        If Userstable.Rows.Count = 0 Then Userstable.Rows.Add(Drow)
                        da.Update(ds, "UserDetails")

                    End Using
                End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        'Update the familytable to indicate that the family has been added to the kindyplanner
        If String.IsNullOrEmpty(String.Format("{0}", dr("FamilyGuid"))) = False AndAlso dr.RowState <> DataRowState.Added Then
            gblDBConnector.ExecuteNonQuery(String.Format("Update Families Set ParentPortal = 1 Where FamilyGuid = '{0}' ", dr("FamilyGuid")))
            butParentPortalAdd.BackColor = Color.LightGreen
            dr("ParentPortal") = True
        End If

        Try

            Using cn As New MySqlConnection(AdminManagerConnectionString)

                Using da As New MySqlDataAdapter("Select * from UserDetailsCentres Where FamilyGuid = @FamilyGuid and CentreGuid = @CentreGuid ", cn)
                    da.SelectCommand.Parameters.AddWithValue("@FamilyGuid", String.Format("{0}", dr("FamilyGuid")))
                    da.SelectCommand.Parameters.AddWithValue("@CentreGuid", String.Format("{0}", dr("CentreGuid")))
                    Using cb As New MySqlCommandBuilder(da)
                        da.Fill(UsersCentrestable)
                        UsersCentrestable.TableName = "dtUsersCentresTable"
                        ds.Tables.Add(UsersCentrestable)

                        If UsersCentrestable.Rows.Count = 0 Then
                            Drow = UsersCentrestable.NewRow
                        Else
                            Drow = UsersCentrestable.Rows(0)
                        End If

                        Drow("CentreGuid") = clsCentreDetails.CentreGUID
                        Drow("CentreName") = clsCentreDetails.CentreName
                        Drow("FamilyGuid") = dr("FamilyGuid")
                        Drow("GuardiansFirstName") = dr("GuardiansFirstName")
                        Drow("GuardiansSurname") = dr("GuardiansSurname")
                        Drow("ModifiedOn") = Now
                        Drow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                        Drow("Username") = dr("EMail")

                        If UsersCentrestable.Rows.Count = 0 Then UsersCentrestable.Rows.Add(Drow)
                        da.Update(ds, "dtUsersCentresTable")
                    End Using
                End Using
            End Using

            lblUpdated1.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        DataGridView2.Visible = True
        gbParentPortal.Visible = True
    End Sub
    Private Sub butParentPortalRemove_Click(sender As Object, e As EventArgs) Handles butParentPortalRemove.Click

        If MessageBox.Show(String.Format("This will remove the parent from the DordaNia Parent Portal.  {0}  {1} Do you still want to continue?", vbNewLine, vbNewLine), "Confirm?", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            Try

                clsAdminManager.ExecuteNonQuery_Admin(String.Format("Delete From UserDetails        Where FamilyGuid = '{0}' ", dr("FamilyGuid")))
                clsAdminManager.ExecuteNonQuery_Admin(String.Format("Delete From UserDetailsCentres Where FamilyGuid = '{0}' ", dr("FamilyGuid")))

                'Update the familytable to indicate that the family has been Removed  the kindyplanner
                If String.IsNullOrEmpty(String.Format("{0}", dr("FamilyGuid"))) = False AndAlso dr.RowState <> DataRowState.Added Then
                    gblDBConnector.ExecuteNonQuery(String.Format("Update Families Set ParentPortal = 0 Where FamilyGuid = '{0}' ", dr("FamilyGuid")))
                    butParentPortalAdd.BackColor = Control.DefaultBackColor
                    dr("ParentPortal") = False

                End If
                lblUpdated2.Visible = True
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

        DataGridView2.Visible = False
        gbParentPortal.Visible = False

    End Sub
    Private Sub butParentPortalReset_Click(sender As Object, e As EventArgs) Handles butParentPortalReset.Click

        If MessageBox.Show(String.Format("This will reset the parent password in the DordaNia Parent Portal. {0} The Parent will be ask to create a new password.  {1}  {2}Do you still want to continue?", vbNewLine, vbNewLine, vbNewLine), "Confirm Reset?", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ExecuteAdminNonQuery("Update UserDetails Set UserPassword = 'Reset', ModifiedOn = @ModifiedOn, ModifiedBy = @ModifiedBy Where FamilyGuid = @FamilyGuid ",
                                     New MySqlParameter("@ModifiedOn", Now),
                                     New MySqlParameter("@ModifiedBy", String.Format("{0}", clsCentreDetails.KMLoginFullName)),
                                     New MySqlParameter("@FamilyGuid", String.Format("{0}", dr("FamilyGuid"))))
                lblUpdated3.Visible = True
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

    Private Sub butUploadMessageToParentPortal_Click(sender As Object, e As EventArgs) Handles butUploadMessageToParentPortal.Click

        Dim NewsFeedMessage As String

        NewsFeedMessage = RichTextBox1.Text

        Dim sqlCmd As String = "Insert into ParentPortal_NewsFeed (ModifiedOn     , ModifiedBy                         , CentreGuid                      ,  FamilyGuid              , Username            , Message) 
                                                                          Values  ( @ModifiedOn, @ModifiedBy, @CentreGuid, @FamilyGuid, @Username, @Message ) "

        ExecuteAdminNonQuery(sqlCmd,
                             New MySqlParameter("@ModifiedOn", Now),
                             New MySqlParameter("@ModifiedBy", String.Format("{0}", clsCentreDetails.KMLoginFullName)),
                             New MySqlParameter("@CentreGuid", String.Format("{0}", clsCentreDetails.CentreGUID)),
                             New MySqlParameter("@FamilyGuid", String.Format("{0}", dr("FamilyGuid"))),
                             New MySqlParameter("@Username", String.Format("{0}", dr("Email"))),
                             New MySqlParameter("@Message", String.Format("{0}", NewsFeedMessage)))

        LoadParentPortalMessages()

    End Sub

    Private Sub ExecuteAdminNonQuery(sql As String, ParamArray parameters() As MySqlParameter)
        Using cn As New MySqlConnection(AdminManagerConnectionString)
            Using cmd As New MySqlCommand(sql, cn)
                cmd.Parameters.AddRange(parameters)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
    Private Sub butDeleteMessage_Click(sender As Object, e As EventArgs) Handles butDeleteMessage.Click

        If ParentPortalNewsFeedGuid > "" Then

            clsAdminManager.ExecuteNonQuery_Admin(String.Format("Delete From ParentPortal_NewsFeed Where ParentPortal_NewsFeedGuid = '{0}' ", ParentPortalNewsFeedGuid))
            LoadParentPortalMessages()

        End If

    End Sub
    Private Sub DataGridView2_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView2.SelectionChanged

        Dim dr As DataRow = Nothing

        If DataGridView2.SelectedRows.Count > 0 Then
            dr = CType(DataGridView2.SelectedRows(0).DataBoundItem, DataRowView).Row
        End If

        If dr IsNot Nothing Then
            RichTextBox1.Text = dr("Message").ToString
            ParentPortalNewsFeedGuid = dr("ParentPortal_NewsFeedGuid").ToString
        End If

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        RichTextBox1.Clear()
        ParentPortalNewsFeedGuid = ""

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = (Keys.S Or Keys.Control) Then
            txtParentPortalPin.Visible = True
            txtParentPortalPin.Text = clsAdminManager.GetParentPortalPin(dr("Email"))
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Async Sub butOnlineBookings_Click(sender As System.Object, e As System.EventArgs)

        If clsCentreDetails.OnlineBookingsEnabled Then

            If formChanged Then

                Dim saveChanges = MsgBox("Save changes and Send Online Bookings Request", MsgBoxStyle.OkCancel)
                If saveChanges = MsgBoxResult.Ok Then

                    SaveRecord(False, 0)

                    Await VerifyFamily()

                End If

            Else
                Await VerifyFamily()

            End If

        Else
            MsgBox("Please contact administrator to enable online bookings", , "Online Bookings")


        End If

    End Sub


    Public Async Function VerifyFamily() As Task

        uiDispatcher.Invoke(Sub() UseWaitCursor = True)

        Try

            Dim CurrentYw As String = clsYearWeekDates.GetYWFromDate(Today)

            Dim WeeksToUploadOnlineBookings As Integer = CentreSettingsManager.GetAll(False).GetOrDefault("WeeksToUploadOnlineBookings", 1)
            Dim DaysToSync As String = clsYearWeekDates.getYearWeekNumber(Date.Now, WeeksToUploadOnlineBookings)

            Dim onlineBookingsManager = New KmApi.OnlineBookingsManager(dr("FamilyGUID"))
            Await onlineBookingsManager.Sync(CurrentYw, DaysToSync, True)
            MsgBox("Family Verificaton Submitted", , "Online Bookings")

        Catch ex As Exception

            Me.ShowErrorMessage(ex, "Unsuccessful")

        Finally

            uiDispatcher.Invoke(Sub() UseWaitCursor = False)

        End Try

    End Function


End Class

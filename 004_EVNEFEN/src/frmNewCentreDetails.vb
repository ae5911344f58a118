''' <summary>
''' Collects the details of a new centre and its first login user, checks them, then writes a
''' CentreDetails row and a UserDetails row through the shared gblDBConnector. The OK handler runs
''' its checks in order and stops at the first failure with a message box. Only when both writes
''' succeed does it set UserSelection to "OK" before closing, so a caller reading that field
''' afterwards sees "Cancelled" for Cancel, a failed check or a failed write.
''' </summary>
Public Class frmNewCentreDetails
    Public UserSelection As String = "Cancelled"

    Private Sub frmNewCentreDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cmbCentreType.Items.Add("Centre-based Day Care")
        cmbCentreType.Items.Add("Outside School Hours Care")

        ' Typing is capped at 12 characters for the login name and both password boxes, so neither
        ' password box can hold more than 12 characters.
        txtLoginName.MaxLength = 12
        txtLoginPassword.MaxLength = 12
        txtLoginPasswordConfirm.MaxLength = 12
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click

        Me.Close()

    End Sub

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click
        Dim CentreType As String

        ' The three triggers are requested on every OK click, before any validation, so they are
        ' created even when a check below rejects the input.
        gblDBConnector.CreateTrigger("CentreSettings", "CentreSettingsGuid")         '£ 22.10.09 Added
        gblDBConnector.CreateTrigger("CentreDetails", "CentreDetailsGuid")         '£ 22.10.09 Added
        gblDBConnector.CreateTrigger("UserDetails", "UserDetailsGuid")         '£ 22.10.09 Added


        ' The centre name needs at least five characters: "Kids" (4) is rejected and "Kids1"
        ' passes.
        If (txtCentreName.Text.Length < 5) Then
            MsgBox("Centre Name Not Completed", , "Missing Entries")
            Exit Sub
        End If

        If (cmbCentreType.Text.Length) < 1 Then
            MsgBox("Type Of Centre Must be Selected", , "Centre Type")
            Exit Sub
        End If

        If (txtUserFirstname.Text.Length) < 1 Then
            MsgBox("Users First Name Not Completed", , "Missing Entries")
            Exit Sub
        End If

        If (txtUserSurname.Text.Length) < 1 Then
            MsgBox("Users Surname Not Completed", , "Missing Entries")
            Exit Sub
        End If

        If (txtLoginName.Text.Length) < 1 Then
            MsgBox("Login Name Not Completed", , "Missing Entries")
            Exit Sub
        End If


        If (txtLoginPassword.Text.Length) < 1 Then
            MsgBox("Please Enter a Valid Password", , "Password Required")
            Exit Sub
        End If

        If (txtLoginPassword.Text <> txtLoginPasswordConfirm.Text) Then
            MsgBox("Password differs from Conformation ", , "Password Conformation")
            Exit Sub
        End If

        CentreType = cmbCentreType.SelectedItem

        Try

            ' Each apostrophe is doubled so the text stays inside its SQL literal, so O'Brien is
            ' sent as 'O''Brien'. A fresh GUID is generated for each centre row.
            gblDBConnector.ExecuteNonQuery("Insert Into CentreDetails (Name, ServiceType, CentreDetailsGUID, SpecialFlag) Values ('" & txtCentreName.Text.Replace("'", "''") & "', '" & CentreType.Replace("'", "''") & "', '" & System.Guid.NewGuid().ToString & "', " & 10001L & ")")
            ' The start date is the centre's first current week (Centre Details - Current Week); the
            ' first centre is number 1, which the lists reading "CentreDetails Where ID > 0" need.
            Using conn = gblDBConnector.GetDBConnection, cmd = gblDBConnector.GetCommand("Update CentreDetails Set YearWeek = @YearWeek, ID = 1", conn)
                ' The Update has no Where clause, so YearWeek and ID are set on every
                ' CentreDetails row. clsYearWeekDates converts the picked date into a year-week
                ' value.
                cmd.Parameters.AddWithValue("@YearWeek", clsYearWeekDates.GetYWFromDate(dtpStartDate.Value))
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, , "Failed to Update Centre Details")
            Exit Sub
        End Try

        'Update Users details with new login and password

        Try
            ' The first user is written with Supervisor set to -1. If this insert fails, the
            ' centre row already written stays, and the form remains open with UserSelection still
            ' "Cancelled".
            gblDBConnector.ExecuteNonQuery(" Insert Into UserDetails  " & _
                    " (Firstname, " & _
                         "Surname, " & _
                         "Login, " & _
                         "Password1, " & _
                         "Supervisor" & _
                       " )  Values  ( " & _
                       "'" & txtUserFirstname.Text.Replace("'", "''") & "', " & _
                       "'" & txtUserSurname.Text.Replace("'", "''") & "', '" & txtLoginName.Text.Replace("'", "''") & "', " & _
                       "'" & txtLoginPassword.Text.Replace("'", "''") & "' ," & _
                                   -1 & _
                       " )")
        Catch ex As Exception
            MsgBox(ex.Message, , "Failed to Update User Details")
            Exit Sub
        End Try


        UserSelection = "OK"
        Me.Close()

    End Sub
End Class

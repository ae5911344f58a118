''' <summary>
''' Builds and runs SQL that creates or replaces three database views (EW_Families, EW_Children,
''' EW_Bookings), each limited to visible children with EarlyWorks set. Each button handler
''' assembles its statement, runs it through gblDBConnector.ExecuteNonQuery, and shows its own label
''' only if no exception occurs. Any error is shown in a message box and leaves that label hidden.
''' The views do not depend on each other, so the buttons can be clicked in any order.
''' </summary>
Public Class frmEarlyWorks

    ''' <summary>
    ''' Replaces the EW_Families view on each click, so repeated clicks overwrite it rather than
    ''' fail. Each family with at least one visible, flagged child is listed once, however many
    ''' such children it has.
    ''' </summary>
    Private Sub butFamilyIntegration_Click(sender As Object, e As EventArgs) Handles butFamilyIntegration.Click

        Try
            Dim sqlText As String = "Create or REPLACE View EW_Families as 
                                   Select Distinct Families.ModifiedOn,  Families.FamilyGuid, GuardiansSurname, GuardiansFirstname, GuardiansDOB, GuardiansMobilePhone, GuardiansStreet, Email,
                                          PartnersSurname, PartnersFirstName, PartnersMobilePhone, Email2
                                   From Families inner join Children on Families.FamilyGuid = Children.FamilyGuid
                                   Where Children.Visible = True and EarlyWorks = True
                                   Order By GuardiansSurname, GuardiansFirstname "

            ' Creating a view returns no rows, so a non-query call is enough.
            gblDBConnector.ExecuteNonQuery(sqlText)
            ' Label1 is shown only after the view exists and is never hidden again here.
            Label1.Visible = True
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Because of the matching filters, each FamilyGuid here has a row in EW_Families whenever that
    ''' family exists in Families.
    ''' </summary>
    Private Sub butChildrenIntegration_Click(sender As Object, e As EventArgs) Handles butChildrenIntegration.Click

        Try
            Dim sqlText As String = "Create or REPLACE View EW_Children as 
                                   Select ModifiedOn, ChildrenGuid, FamilyGuid, Surname, Firstname, DOB
                                   From Children 
                                   Where Visible = True and EarlyWorks = True
                                   Order By Surname, Firstname"

            gblDBConnector.ExecuteNonQuery(sqlText)
            Label2.Visible = True
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub butBookingIntegration_Click(sender As Object, e As EventArgs) Handles butBookingIntegration.Click

        Try
            ' Keeps EntryType 2 transactions, gets the class name through Sessions and
            ' Classifications, and keeps TransDate within three months either side of today,
            ' inclusive. For example, on 15 May that is 15 Feb to 15 Aug. calcDatePlus holds
            ' TransDate three months earlier and calcDateMinus three months later.
            Dim sqlText As String = "Select AccountTransactions.ModifiedOn, AccountTransactions.ChildGuid, AccountTransactions.FamilyGuid, Surname, Firstname, YearWeek, Transdate, DAYNAME(TransDate) as DayBooked, 
                           Absent, FeeGenerated,  Classifications.Name as Class, DATE_Add(Transdate, INTERVAL -3 MONTH) as calcDatePlus, DATE_Add(Transdate, INTERVAL 3 MONTH) as calcDateMinus
                   From   ((AccountTransactions 
                          Inner JOIN Sessions        on Sessions.SessionsGuid               = AccountTransactions.EntryGuid)
                          Inner JOIN Classifications on Classifications.ClassificationsGuid = Sessions.ClassGuid)
                          INNER JOIN Children on Children.ChildrenGuid = AccountTransactions.ChildGuid  
                   Where  EntryType = 2  and Children.Visible = True  and EarlyWorks = True and
                   		Transdate between DATE_Add(CURDATE(), INTERVAL -3 MONTH) and DATE_Add(CURDATE(), INTERVAL 3 MONTH)
                   Order By  Surname, Firstname, YearWeek, Transdate "

            ' Wrapping the select in a view means CURDATE() is evaluated each time the view is
            ' queried, so the window moves with the date.
            Dim sqlText2 As String = String.Format("Create or REPLACE View EW_Bookings as 
                                    {0} ", sqlText)

            gblDBConnector.ExecuteNonQuery(sqlText2)
            Label3.Visible = True
            Exit Sub

        Catch ex As Exception
            ' A failed statement leaves Label3 hidden.
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub frmEarlyWorks_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The vbCrLf breaks appear as separate lines only if TextBox1 is multiline.
        TextBox1.Text = "Quality Improvement Plan (QIP)." & vbCrLf &
                        "EYLF Planning Cycle." & vbCrLf &
                        "Family Portal."

    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("https://getearlyworks.com.au/")
    End Sub
End Class

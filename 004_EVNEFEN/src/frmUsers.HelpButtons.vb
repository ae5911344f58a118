' Opens read-only help windows that explain user types, personnel IDs and the authorised person,
' and lets a departing person be given an end date. Each help button builds its text by appending
' sections to one string. It then either creates a frmUsersHelp with a caption and that text, or
' raises the window it already opened, so each button has at most one live window. Help windows
' share the users form's MDI parent. The end-date button fills two date boxes from today's date
' after a yes/no confirmation.
Partial Public Class frmUsers
    Inherits System.Windows.Forms.Form

    Private Sub btnHelp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_2.Click
        Dim strMessage As String =
            "As Per CCMS Fact Sheet 2012 Changes  - Fact Sheet Number 3  pages 2-3 " + vbNewLine + vbNewLine + vbNewLine
        strMessage = strMessage +
            "Key(personnel) " & vbCrLf &
            " Anyone who participates directly or indirectly in the decision making or management of the child care service or the " & vbCr &
            " legal entity (the organisation that is the Approved Operator for CCB purposes) that operates the child care service. " & vbCr &
            " Key Personnel can perform all of the functions of Authorised Persons. The Authorised Person listed on transaction " & vbCr &
            " records submitted to the CCMS is the person that DEEWR holds responsible for the accuracy of those records. " & vbCr &
            " The authorised person listed on transactions submitted to the CCMS is not required to be the person that actually " & vbCr &
            " enters the data into CCMS Registered Software, or actually submits the transactions. Authorised persons should " & vbCr &
            " have complete confidence in the people who carry out those functions. " & vbCrLf & vbCrLf &
            " Note: An individual who fits the description of key personnel, as defined under family assistance law, is not " & vbCr &
            " automatically recognised as key personnel. They cannot query fee reduction entitlements or discuss family " & vbCr &
            " information on behalf of a service unless they have been explicitly notified as key personnel to DEEWR. " & vbCr &
            " When the operator of a CCB service is not an individual, the key personnel are members of a group of people who " & vbCr &
            " are responsible for the executive decisions and management of the corporation, incorporated association company " & vbCr &
            " or other organisation." + vbCrLf + vbCrLf + vbCrLf

        strMessage = strMessage +
            "Authorised(persons)" & vbCrLf &
            " Authorised Persons have permission to perform a range of interactions with DEEWR including: " & vbCrLf &
            " notifying the department of the cessation of operations, " & vbCr &
            " changing bank account details and other information regarding the child care service, " & vbCr &
            " adding and removing Authorised Persons and Service Contacts, " & vbCr &
            " authorising data submission transactions to the CCMS, and " & vbCr &
            " querying fee reduction entitlement on behalf of families " & vbCr &
            " The Authorised Person listed on transaction records submitted to the CCMS is the person that DEEWR holds " & vbCr &
            " responsible for the accuracy of those records. The authorised person listed on transactions submitted to the CCMS  " & vbCr &
            " is not required to be the person that actually enters the data into CCMS Registered Software, or actually submits  " & vbCr &
            " the transactions. Authorised persons should have complete confidence in the people who carry out those functions.  " & vbCr &
            " Authorised persons are nominated by the CCB approved operator or their key personnel to act on their behalf. " + vbCrLf + vbCrLf + vbCrLf

        strMessage = strMessage +
            "Service(contacts)" & vbCrLf &
            " Service Contacts have permission to discuss family fee reduction entitlement and CCMS transaction processing " & vbCr &
            " results with DEEWR. They can notify the department of non-financial contact details including: " & vbCr &
            " service email addresses, " & vbCrLf &
            " postal address, and " & vbCrLf &
            " telephone and fax numbers " & vbCrLf &
            " Service contacts do not have permission to notify DEEWR of any other changes to the information the department holds about a service."

        ' A reference that is Nothing means no window was opened yet. IsDisposed catches one the
        ' user has closed, because a form shown with Show is disposed on close and cannot be shown
        ' again. In either case a fresh window is built; otherwise the open one is brought forward
        ' rather than duplicated.
        If _HelpScreen2 Is Nothing OrElse _HelpScreen2.IsDisposed Then
            _HelpScreen2 = New frmUsersHelp("User Types ", strMessage)
            ' Copying the users form's MDI parent makes the help a sibling child in the same
            ' container. If the users form is not an MDI child, this value is Nothing and the help
            ' opens as an ordinary top-level window.
            _HelpScreen2.MdiParent = Me.MdiParent
            _HelpScreen2.Show()
        Else
            ' BringToFront only changes the z-order; it does not restore a minimized window. The
            ' message built above is discarded on this path.
            _HelpScreen2.BringToFront()
        End If
    End Sub

    Private Sub btnHelp_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_3.Click
        Dim strMessage As String =
            "CCMS Personnel ID " & vbCrLf & vbCrLf &
            " Personnel ID is allocated by CCMS and can not be modified by the user." & vbCrLf & vbCrLf

        strMessage = strMessage +
            "SP Personal ID " & vbCrLf & vbCrLf &
            " A Service Provider ID is allocated by the Centre. DordaNia will automatically generate this number for you. " & vbCrLf & vbCrLf

        strMessage = strMessage +
            "Status  " & vbCrLf & vbCrLf &
            " Authorised " & vbCrLf &
            " Not Authorised " & vbCrLf &
            " Pending Approval "

        ' Same single-window pattern as the user-types help, kept in its own field, so each help
        ' topic has a separate window.
        If _HelpScreen3 Is Nothing OrElse _HelpScreen3.IsDisposed Then
            _HelpScreen3 = New frmUsersHelp("Personnel IDs", strMessage)
            _HelpScreen3.MdiParent = Me.MdiParent
            _HelpScreen3.Show()
        Else
            _HelpScreen3.BringToFront()
        End If
    End Sub

    Private Sub btnHelp_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_4.Click
        Dim strMessage As String =
            "Authorised Person " & vbCrLf & vbCrLf & vbCrLf
        strMessage = strMessage +
            "This will simply display the Name and ID of the person currently signed in - as long as they are an Authorised Person.  " & vbCrLf & vbCrLf &
            "These details will be uploaded to identify the person who has Authorised the Update."

        ' Same reuse check with a third field, so the three help windows open and close
        ' independently of each other.
        If _HelpScreen4 Is Nothing OrElse _HelpScreen4.IsDisposed Then
            _HelpScreen4 = New frmUsersHelp("Authorised Person", strMessage)
            _HelpScreen4.MdiParent = Me.MdiParent
            _HelpScreen4.Show()
        Else
            _HelpScreen4.BringToFront()
        End If
    End Sub

    Private Sub cmbRelationship_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRelationship.SelectedValueChanged

    End Sub

    Private Sub frmUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub butAddEndDate_Click(sender As Object, e As EventArgs) Handles butAddEndDate.Click
        ' An empty first name skips the whole action without any message. The name is also needed
        ' for the dialog title, which asks whether that person is leaving.
        If txtFirstname.Text.Length > 0 Then

            ' Only a Yes answer changes the form; No leaves both date boxes as they were.
            If MsgBox("Only Include End Date if Person is Leaving Your Service ", MsgBoxStyle.YesNo, "Is " & txtFirstname.Text.ToString & " Leaving") = MsgBoxResult.Yes Then

                ' The DOE box gets tomorrow and the end date box gets today, both as short-date
                ' text in the current culture. A person marked as leaving today therefore has a
                ' DOE one day after their end date.
                txtDOE.Text = DateAdd(DateInterval.Day, 1, Today()).ToShortDateString
                txtEndDate.Text = Today.ToShortDateString
                ' The dates are only written to the text boxes here. The reminder tells the user
                ' the change still has to be uploaded separately.
                MsgBox("Dont forget to Upload Details To CCMS", , "Reminder")
            End If

        End If
    End Sub
End Class

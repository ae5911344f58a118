' Sends a test e-mail built from the form's subject, content and recipient fields, and writes each
' step to a log list box. On load the stored defaults and an e-mail service are fetched. The Send
' button locks the panel and close box, awaits SendAsync, then unlocks them in Finally, while
' Cancel signals the shared TokenSource that SendAsync creates. Log and control updates go through
' Invoke. SendAsync2 instead builds an SmtpClient straight from the user-default options.
Imports System.Net.Mail
Imports System.Threading
Imports System.Windows.Threading
Imports DordaNia.Services.Interfaces
Imports DordaNia.Services.Models.Mail

Public Class frmTestMail
    Private useEmailSettings As clsUserDefaults
    Private emailService As IEmailService
    Private TokenSource As CancellationTokenSource

    Private Sub frmTestMail_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.RunOnLoaded(
            Sub()
                LoadEmailSettings()
            End Sub)
    End Sub

    Private Sub LoadEmailSettings()
        Dim settings = clsCentreDetails.EmailDefaultSettings
        ' A null EmailDefaultSettings falls back to the key "UseCentre".
        useEmailSettings = New clsUserDefaults(If(settings, "UseCentre"))

        emailService = Bootstrap.GetEmailService()
    End Sub

    Private Sub LogEmailSettings()
        AddLogMessage("Using Email Settings: ")
        AddLogMessage($" - Service: {emailService.ServiceName}")
        ' The service's SettingsDetails are logged only when IsIxririoPassword is true; the
        ' service name is always logged.
        If clsCentreDetails.IsIxririoPassword Then
            AddLogMessage($" - Config: {emailService.SettingsDetails}")
        End If
    End Sub

    Private Sub LogError(ex As Exception)
        Dim currentException As Exception = ex

        ' Walks the InnerException chain, outermost message first, so ex must not be Nothing.
        Do
            AddLogMessage(currentException.Message)

            currentException = currentException.InnerException
        Loop Until currentException Is Nothing
    End Sub

    Private Sub AddLogMessage(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                lstLog.Items.Add(message)
                                ' Selecting the newest item keeps the list scrolled to the latest
                                ' message.
                                lstLog.SelectedIndex = lstLog.Items.Count - 1
                            End Sub))
    End Sub

    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                Panel1.Enabled = False
                Me.ControlBox = False
            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                Panel1.Enabled = True
                Me.ControlBox = True
            End Sub))
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If Not TokenSource Is Nothing Then
            TokenSource.Cancel(True)
        End If
    End Sub

    Private Async Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        Try
            ' Clearing the old source means a Cancel click before SendAsync creates a new one does
            ' nothing.
            TokenSource = Nothing

            BeginLongTask()

            Await SendAsync()

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")

            LogError(ex)

        Finally
            ' Runs whether sending succeeded, failed or was cancelled, so the form is never left
            ' locked.
            Me.Invoke(New MethodInvoker(Sub() btnCancel.Enabled = False))
            FinishLongTask()
        End Try
    End Sub

    Private Async Function SendAsync() As Task
        AddLogMessage("Loading Settings...")
        LogEmailSettings()

        AddLogMessage("Creating e-mail message")
        Dim newMsg = New EmailMessage()
        newMsg.AddCentreCategory()
        newMsg.From = EmailAddress.FromEmail(clsCentreDetails.EmailAddress, Nothing)
        newMsg.TextPart = txtContent.Text
        newMsg.Subject = txtSubject.Text

        For Each e As EmailAddress In txtEmails.Text.Split(";"c).Select(Function(s) EmailAddress.FromEmail(s, Nothing)).ToList()
            newMsg.To.Add(e)
        Next

        AddLogMessage("Sending e-mail...")


        ' Created just before the send, and Cancel is enabled only after that, so the button
        ' always has a token to signal.
        TokenSource = New CancellationTokenSource()
        Me.Invoke(New MethodInvoker(Sub() btnCancel.Enabled = True))

        ' Task.Run checks the token only before it starts the delegate. The token is not passed to
        ' emailService.SendAsync, so a send that is already running carries on.
        Await Task.Run(Function() emailService.SendAsync(newMsg), TokenSource.Token)

        AddLogMessage("E-mail sent..")
    End Function

    Private Async Function SendAsync2() As Task
        LogEmailSettings()

        Dim server = useEmailSettings.propUserOption1

        Dim port As Integer = 0
        ' If TryParse fails it sets port to 0.
        Integer.TryParse(useEmailSettings.propUserOption2, port)

        Dim ssl = BoolCheck(useEmailSettings.propUserOption3)

        Dim user = useEmailSettings.propUserOption4
        Dim password = useEmailSettings.propUserOption5

        AddLogMessage("Creating email client")
        Dim newClient = New SmtpClient(server, port)
        newClient.EnableSsl = ssl
        newClient.Credentials = New System.Net.NetworkCredential(user, password)

        Dim newMsg = New MailMessage()

        newMsg.From = New MailAddress(clsCentreDetails.EmailAddress)
        newMsg.Body = txtContent.Text
        newMsg.Subject = txtSubject.Text

        For Each e As MailAddress In txtEmails.Text.Split(";"c).Select(Function(s) New MailAddress(s)).ToList()
            newMsg.To.Add(e)
        Next

        AddLogMessage("Sending email...")

        Await newClient.SendMailAsync(newMsg)

        AddLogMessage("Email sent ;)")
    End Function
End Class

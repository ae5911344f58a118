' Hosts the application's MDI parent window: its menu and toolbar handlers open the child screens
' inside it, and helpers apply the centre's background colour and compare the running build with
' the version held by the messages web service. Most screens are kept to one instance through
' module-level Screen_ variables that are reused while open and rebuilt once disposed, while the
' Centre Details menu item finds its screen by tag instead. Several handlers refuse to open
' anything until gblDatabaseConnectionSuccessful is True. Errors in the colour, date and version
' helpers are caught and ignored, so those features fall back to doing nothing.
Imports EVNEFEN.WS_Messages
Partial Public Class frmMDIParent
    Inherits System.Windows.Forms.Form

    Public AllForms As clsFormsCollection = New clsFormsCollection
    Public NoCommonWealthFunding As Boolean = False

    Public Sub New()
        ' Both values are set before InitializeComponent runs, so they are in place before any
        ' control is created.
        WH_MOUSE = 7
        WH_KEYBOARD = 2
        InitializeComponent()
        ' Instance is assigned only after InitializeComponent, so code that reads it gets a form
        ' whose controls already exist.
        Instance = Me
        ' The subscription is made on the current AppDomain, so it stays in place for the rest of
        ' the process.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf GlobalExceptionHandler
    End Sub

    Private Sub GlobalExceptionHandler(sender As Object, e As UnhandledExceptionEventArgs)
    End Sub

    Public Sub SetBackColor()
        Try

            ' Zero means no colour has been saved, so the default colours are kept; a packed ARGB
            ' of zero would otherwise be fully transparent black.
            If clsCentreDetails.BackGroundColour <> 0 Then
                Me.BackColor = System.Drawing.Color.FromArgb(CInt(clsCentreDetails.BackGroundColour))
                ' The MDI client area is a separate child control that paints the space behind
                ' child windows, so setting Me.BackColor alone would not change what the user
                ' sees.
                For Each ctl As Control In Me.Controls
                    Try
                        If TypeOf ctl Is MdiClient Then
                            CType(ctl, MdiClient).BackColor = Me.BackColor
                        End If
                    Catch ex As InvalidCastException
                    End Try
                Next
            End If
        Catch ex As Exception
        Finally

        End Try
    End Sub

    Private Sub CentreDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        CentreDetailsToolStripMenuItem.Click
        If gblDatabaseConnectionSuccessful = False Then
            MsgBox("Database Needs to be Located ", MsgBoxStyle.OkOnly, "Database Needs to be Updated")
            Exit Sub
        End If

        Dim frm As frmCentreMaint = Nothing
        For Each child As Form In MdiChildren
            ' The lookup depends on the tag "CentreDetails"; the cast on the next line throws if a
            ' child of another type carries that tag.
            If TypeOf child Is Form AndAlso child.Tag IsNot Nothing AndAlso child.Tag.ToString() = "CentreDetails" Then
                frm = CType(child, frmCentreMaint)
                Exit For
            End If
        Next

        If frm Is Nothing Then
            frm = New frmCentreMaint
            frm.MdiParent = Me
            ' A new screen is docked to fill the parent and has no border, so it covers the whole
            ' MDI area.
            frm.Dock = DockStyle.Fill
            frm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            frm.StartPosition = FormStartPosition.CenterParent
            With frm
                .BringToFront()
                .Show()
            End With
        Else
            ' An open screen is brought forward instead of being opened a second time.
            frm.BringToFront()
        End If
    End Sub

    Private Sub BuildDatabaseComponentsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If gblDatabaseConnectionSuccessful = False Then
            MsgBox("Database Needs to be Located ", MsgBoxStyle.OkOnly, "Database Needs to be Updated")
            Exit Sub
        End If
        If Not IsNothing(Screen_DBComponents) Then
            ' A closed MDI child is disposed but its variable still holds it, so IsDisposed
            ' decides between reusing it and building a new one.
            If Screen_DBComponents.IsDisposed = False Then
                Screen_DBComponents.BringToFront()
            Else
                Screen_DBComponents = New frmCreateDBComponents
                Screen_DBComponents.MdiParent = Me
                Screen_DBComponents.Show()
            End If
        Else
            Screen_DBComponents = New frmCreateDBComponents
            Screen_DBComponents.MdiParent = Me
            Screen_DBComponents.Show()
        End If
    End Sub

    Private Sub tsbPayments_Click(sender As Object, e As EventArgs) Handles tsbPayments.Click
        If gblDatabaseConnectionSuccessful = False Then
            MsgBox("Database Needs to be Located ", MsgBoxStyle.OkOnly, "Database Needs to be Updated")
            Exit Sub
        End If
        If Not IsNothing(Screen_QueryPaymentsCCBApprovals) Then
            If Screen_QueryPaymentsCCBApprovals.IsDisposed = False Then
                Screen_QueryPaymentsCCBApprovals.BringToFront()
            Else
                Screen_QueryPaymentsCCBApprovals = New frmQueryPaymentsCCBApprovals
                Screen_QueryPaymentsCCBApprovals.MdiParent = Me
                Screen_QueryPaymentsCCBApprovals.Show()
            End If
        Else
            Screen_QueryPaymentsCCBApprovals = New frmQueryPaymentsCCBApprovals
            Screen_QueryPaymentsCCBApprovals.MdiParent = Me
            Screen_QueryPaymentsCCBApprovals.Show()
        End If
    End Sub

    Private Sub CentreDetailsToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        If gblDatabaseConnectionSuccessful = False Then
            MsgBox("Database Needs to be Located ", MsgBoxStyle.OkOnly, "Database Needs to be Updated")
            Exit Sub
        End If
        ' This handler tracks its screen in Screen_CentreDetails, not by tag, so it does not find
        ' a Centre Details screen opened by the Handles-wired handler above.
        If Not IsNothing(Screen_CentreDetails) Then
            If Screen_CentreDetails.IsDisposed = False Then
                Screen_CentreDetails.BringToFront()
            Else
                Screen_CentreDetails = New frmCentreMaint
                Screen_CentreDetails.MdiParent = Me
                Screen_CentreDetails.Show()
            End If
        Else
            Screen_CentreDetails = New frmCentreMaint
            Screen_CentreDetails.MdiParent = Me
            Screen_CentreDetails.Show()
        End If
    End Sub

    Private Sub FamilyStatementsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' No database check is made here, unlike the handlers above, and no Screen_ variable is
        ' used.
        frmFamilyStatements.MdiParent = Me
        frmFamilyStatements.Show()
    End Sub

    Private Sub FeeReliefToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' This handler also runs without checking gblDatabaseConnectionSuccessful.
        If Not IsNothing(Screen_Report_CCMSPayments) Then
            If Screen_Report_CCMSPayments.IsDisposed = False Then
                Screen_Report_CCMSPayments.BringToFront()
            Else
                Screen_Report_CCMSPayments = New frmCCMSPayments
                Screen_Report_CCMSPayments.MdiParent = Me
                Screen_Report_CCMSPayments.Show()
            End If
        Else
            Screen_Report_CCMSPayments = New frmCCMSPayments
            Screen_Report_CCMSPayments.MdiParent = Me
            Screen_Report_CCMSPayments.Show()
        End If
    End Sub

    Private Sub EnrolmentAdvanceToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmCCMSEnrolmentAdv.MdiParent = Me
        frmCCMSEnrolmentAdv.Show()
    End Sub

    Private Sub CCMSEnrolmentsToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        If Not IsNothing(Screen_Report_CCMSEnrollments) Then
            If Screen_Report_CCMSEnrollments.IsDisposed = False Then
                Screen_Report_CCMSEnrollments.BringToFront()
            Else
                Screen_Report_CCMSEnrollments = New frmCCMSEnrollments
                Screen_Report_CCMSEnrollments.MdiParent = Me
                Screen_Report_CCMSEnrollments.Show()
            End If
        Else
            Screen_Report_CCMSEnrollments = New frmCCMSEnrollments
            Screen_Report_CCMSEnrollments.MdiParent = Me
            Screen_Report_CCMSEnrollments.Show()
        End If
    End Sub

    Private Sub ContactDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Not IsNothing(Screen_Report_CCMSEnrollmentsConectDet) Then
            If Screen_Report_CCMSEnrollmentsConectDet.IsDisposed = False Then
                Screen_Report_CCMSEnrollmentsConectDet.BringToFront()
            Else
                Screen_Report_CCMSEnrollmentsConectDet = New frmCCMSEnrolmentsContactDet
                Screen_Report_CCMSEnrollmentsConectDet.MdiParent = Me
                Screen_Report_CCMSEnrollmentsConectDet.Show()
            End If
        Else
            Screen_Report_CCMSEnrollmentsConectDet = New frmCCMSEnrolmentsContactDet
            Screen_Report_CCMSEnrollmentsConectDet.MdiParent = Me
            Screen_Report_CCMSEnrollmentsConectDet.Show()
        End If
    End Sub

    ''' <summary>
    ''' The handler is named for Ezi customers but is wired to CustomersToolStripMenuItem.
    ''' </summary>
    Private Sub EziCustomersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        CustomersToolStripMenuItem.Click
        frmEziPayment.MdiParent = Me
        frmEziPayment.Show()
    End Sub

    Private Sub UploadPaymentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        UploadPaymentsToolStripMenuItem.Click
        frmEziUploadPayment.MdiParent = Me
        frmEziUploadPayment.Show()
    End Sub

    Private Sub CCMSRemittanceToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Both payee credentials must be present; a Nothing or empty value in either one stops the
        ' remittance screen from opening.
        If String.IsNullOrEmpty(clsCentreDetails.CCMSPayeeUsername) OrElse
           String.IsNullOrEmpty(clsCentreDetails.CCMSPayeePassword) Then
            MsgBox("Payee Username or Password is Missing. Please enter them in the Centre Details.", MsgBoxStyle.OkOnly, "Missing Data")
            Exit Sub
        End If
        frmRemittancev2.MdiParent = Me
        frmRemittancev2.Show()
    End Sub

    Private Function GetExeModifiedDate() As String
        Dim fileInfo As System.IO.FileInfo
        Dim datemodified As String = ""
        Try
            fileInfo = New System.IO.FileInfo(Application.ExecutablePath)
            ' The write time is formatted with the current culture's default date and time format.
            datemodified = fileInfo.LastWriteTime.ToString
        Catch ex As Exception
        Finally
        End Try
        ' If the file cannot be read, the empty string set at the start is returned.
        Return datemodified
    End Function

    Private Sub CheckProgramVersion()
        Try
            Dim ws As New WS_Messages.Service
            Call SetProxy(ws)
            ' The version row is read through the web service, so the check needs network access;
            ' any failure, including an empty result table, ends in the empty Catch and no prompt
            ' is shown.
            Dim dsInfo = ws.GetCustomerRecord("SELECT [Version],Comment from [tblVersion]")
            ' Only the first row is read: column 0 holds the latest version number and column 1
            ' the release comment.
            Dim latest As Decimal = CDec(dsInfo.Tables(0).Rows(0)(0))
            Dim Comment As String = CStr(dsInfo.Tables(0).Rows(0)(1))
            ' Bare line feeds are widened to CR LF so the comment breaks into lines in Windows
            ' text controls.
            Comment = Comment.Replace(vbLf, vbCrLf)
            Dim myVersion As Decimal = GetProgramVersion()
            ' A result of zero means the local version could not be worked out, so the comparison
            ' is skipped instead of always prompting.
            If myVersion > 0 Then
                If myVersion < latest Then
                    Dim Frm As New frmNewVersion(Comment)
                    Frm.ShowDialog()
                End If
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Function GetProgramVersion() As Decimal
        Dim Result As Decimal = 0
        Try
            Dim str As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & _
                My.Application.Info.Version.Build & My.Application.Info.Version.MinorRevision
            ' CDec parses using the current culture's decimal separator; if parsing fails, Result
            ' stays 0.
            Result = CDec(str)
        Catch ex As Exception
        Finally
        End Try
        Return Result
    End Function
End Class

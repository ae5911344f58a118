' Lists families with at least one visible child and lets the user tick which guardians to text,
' then sends one message to every ticked number through the injected SMS service. Loading runs on
' a background task that fills dtFamilies and then binds it to grdList; every later step reads or
' writes the Selected column of that same table. Ticks can be set by hand, all at once, or by
' matching families that have EntryType 2 transactions for a chosen week, date or class.
' BeginLongTask and FinishLongTask bracket each slow step so that the panels stay disabled until
' the step ends, whether it succeeds or fails.
Imports System.Threading.Tasks
Imports System.Windows.Threading
Imports DordaNia.Services.Sms
Imports Microsoft.Extensions.DependencyInjection

Public Class frmSmsNotificationList
    ''' <summary>
    ''' One row per family, bound to grdList; its Selected column is the only state shared by the
    ''' selection and send handlers.
    ''' </summary>
    Private dtFamilies As DataTable
    Private dtListFamilies As DataTable

    Private smsService As ISmsService

    ''' <summary>
    ''' Weekly SMS credit used as the fallback value when the "Sms:CreditDemo" setting is read.
    ''' </summary>
    Private Const SmsCreditLimit As Integer = 250

    Private Sub frmSmsNotificationList_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Pre-fills the current year-week and date; the filter controls below stay hidden until a
        ' filter mode is picked.
        txtYearWeek.Text = clsYearWeekDates.GetYWFromDate(Today)
        dtpByDate.Value = Today

        dtpByDate.Visible = False
        cmbClasses.Visible = False
        butRefreshSelection.Visible = False
        txtYearWeek.Visible = False

        ' GetService returns Nothing when ISmsService is not registered, so sending depends on the
        ' bootstrap registration.
        smsService = Bootstrap.ServiceProvider.GetService(Of ISmsService)

        ' LoadFormAsync is handed to RunOnLoaded rather than called directly from the Load
        ' handler.
        Me.RunOnLoaded(AddressOf LoadFormAsync)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmSmsSingleSend.ShowDialog()
    End Sub

    ''' <summary>
    ''' The inner join yields one row per visible child, so families with no visible child never
    ''' appear. Runs off the UI thread when called from LoadFormAsync.
    ''' </summary>
    Private Sub InitFamilyTable()
        Dim sql = $"SELECT
                                f.FamilyGuid as Id,
                                CONCAT_WS(', ', f.GuardiansSurname, f.GuardiansFirstName) as GuardianName,
                                CONCAT_WS(', ', f.PartnersSurname, f.PartnersFirstName) as PartnerName,
                                f.GuardiansMobilePhone,
                                f.PartnersMobilePhone,
                                CONCAT_WS(' ', c.FirstName, c.Surname) AS ChildName
                            FROM
                                Families AS f
                            INNER JOIN Children AS c
                            ON
                                f.FamilyGuid = c.FamilyGuid
                            WHERE
                                c.Visible = TRUE
                            ORDER BY
                                f.GuardiansSurname,
                                f.GuardiansFirstName"

        Dim rows = gblDBConnector.GetDataTable(sql)

        dtFamilies = New DataTable()

        dtFamilies.Columns.Add("Id", GetType(String))
        dtFamilies.Columns.Add("Selected", GetType(Boolean))
        dtFamilies.Columns.Add("ListGuid", GetType(String))
        dtFamilies.Columns.Add("GuardianName", GetType(String))
        dtFamilies.Columns.Add("GuardianMobile", GetType(String))
        dtFamilies.Columns.Add("PartnerName", GetType(String))
        dtFamilies.Columns.Add("PartnerMobile", GetType(String))
        dtFamilies.Columns.Add("ChildrenNames", GetType(String))

        ' Collapses the per-child rows into one row per family; name and phone fields are
        ' identical across a group, so the first row supplies them.
        For Each gfl In rows.AsEnumerable.GroupBy(Function(r) r("Id"))
            Dim r = gfl.FirstOrDefault

            Dim newRow = dtFamilies.NewRow

            newRow("Id") = r("Id")
            newRow("Selected") = False

            newRow("GuardianName") = r("GuardianName")

            Dim PartnerName As String = $"{r("PartnerName")}"

            ' When both partner name parts are null, CONCAT_WS gives an empty string; any trimmed
            ' value of one character or less leaves PartnerName as DBNull.
            If PartnerName.Trim.Length > 1 Then
                newRow("PartnerName") = PartnerName
            End If

            newRow("GuardianMobile") = r("GuardiansMobilePhone")
            newRow("PartnerMobile") = r("PartnersMobilePhone")
            ' Example: two children "Ann Lee" and "Tom Lee" become "Ann Lee, Tom Lee".
            newRow("ChildrenNames") = String.Join(", ", From r2 In gfl Select r2("ChildName"))

            dtFamilies.Rows.Add(newRow)
        Next

        ' Binding must happen on the UI thread because this method runs inside Task.Run.
        Me.Invoke(New MethodInvoker(Sub()
                                grdList.DataSource = dtFamilies
                            End Sub))
    End Sub

    ''' <summary>
    ''' Overwrites every row's Selected flag: families with a matching EntryType 2 transaction
    ''' become True and all others False.
    ''' </summary>
    Private Sub btnSelectUsingFilter_Click(sender As Object, e As EventArgs)
        Dim classGuid = cmbClasses.SelectedValue

        Dim activeFams As New List(Of String)()
        Dim sql As String
        Dim tb As DataTable

        Try

            sql =
                "SELECT DISTINCT AccountTransactions.FamilyGUID  FROM ((Sessions INNER JOIN AccountTransactions On Sessions.SessionsGUID = AccountTransactions.EntryGuid) INNER JOIN Classifications On Sessions.ClassGUID = Classifications.ClassificationsGUID  )
                  Inner Join Children on AccountTransactions.ChildGuid  =  Children.ChildrenGuid WHERE AccountTransactions.EntryType = 2   and Children.Visible = True "


            ' Each filter is optional; with both blank, any family with any EntryType 2
            ' transaction is selected.
            If Not String.IsNullOrWhiteSpace(txtYearWeek.Text) Then
                sql &= $" And AccountTransactions.YearWeek = '{txtYearWeek.Text}'"
            End If

            If Not String.IsNullOrWhiteSpace(classGuid) Then
                sql &= $" And Classifications.ClassificationsGUID = '{classGuid}'"
            End If


            tb = gblDBConnector.GetDataTable(sql)
            For Each row As Object In tb.Rows
                activeFams.Add($"{row("FamilyGUID")}")
            Next

            For Each row As DataRow In dtFamilies.Rows
                row("Selected") = activeFams.Contains($"{row("Id")}")
            Next

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Uses Invoke so it can be called from the UI thread or a worker thread alike.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = False
                                pnGrid.Enabled = False
                                pnBottom.Enabled = False

                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = True
                                pnGrid.Enabled = True
                                pnBottom.Enabled = True

                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    ''' <summary>
    ''' Example: stored balance 30 and a batch of 40 gives -10, so it throws before anything is
    ''' sent.
    ''' </summary>
    Private Sub CheckSmsCreditReached(smsToSendThisBatch As Integer)
        Dim currAmount = Integer.Parse(CentreSettingsManager.GetValue("Sms:CreditDemo", SmsCreditLimit.ToString))
        Dim newBalance = currAmount - smsToSendThisBatch
        If newBalance < 0 Then
            Throw New InvalidOperationException($"You reached the max SMS credit for this week. Current balance is {currAmount} but you are trying to send {smsToSendThisBatch}. Please contact us for more details.")
        End If
    End Sub

    Private Sub UpdateSmsCredit(smsSent As Integer)
        Dim smsManager As New clsSMSManager()
        Dim currAmount = Integer.Parse(CentreSettingsManager.GetValue("Sms:CreditDemo", SmsCreditLimit.ToString))
        ' Clamped at zero: balance 30 minus 40 sent stores 0 instead of -10.
        Dim newBalance = Math.Max(0, currAmount - smsSent)

        CentreSettingsManager.SaveValue("Sms:CreditDemo", newBalance.ToString)
    End Sub

    ''' <summary>
    ''' The Select All button is hidden whenever a class filter or a week/date mode is active, so
    ''' manual bulk selection and filtered selection are not offered together.
    ''' </summary>
    Private Sub chkByClass_CheckedChanged(sender As Object, e As EventArgs) Handles chkByClass.CheckedChanged
        butSelect.Visible = Not chkByClass.Checked
        cmbClasses.Visible = chkByClass.Checked

        If rbByWeek.Checked = True Or rbByDate.Checked = True Then
            butSelect.Visible = False
        End If

        If chkByClass.Checked Then

            ' Only visible classifications with TypeID 1 are offered; their GUIDs become the
            ' combo's values.
            Dim dtable = gblDBConnector.GetDataTable("Select ClassificationsGuid as ClassGuid, Name From Classifications Where TypeID = 1 and Visible = True Order by Name")
            cmbClasses.DataSource = dtable
            cmbClasses.DisplayMember = "Name"
            cmbClasses.ValueMember = "ClassGuid"


        End If
    End Sub

    ''' <summary>
    ''' Builds a WHERE clause from whichever of class, week and date are active, then ticks families
    ''' found in the result.
    ''' </summary>
    Private Sub RefreshGrid()

        Dim sClassGuid As String = ""
        Dim sWhere As String = ""
        Dim sWhere1 As String = ""
        Dim sDateField As String = ""
        Dim sWhere2 As String

        If cmbClasses.SelectedIndex > -1 And chkByClass.Checked Then
            Dim classGuid = cmbClasses.SelectedValue
            sClassGuid = $" Classifications.ClassificationsGUID = '{classGuid}' "
        End If

        If rbByWeek.Checked Then
            ' A bad week aborts before any query runs, so existing ticks are kept.
            If Not IsNumeric(txtYearWeek.Text) OrElse Not clsYearWeekDates.ValidYearWeek(txtYearWeek.Text) Then
                MessageBox.Show("Invalid Week Number")
                Exit Sub
            End If
            sWhere = $" AccountTransactions.YearWeek = '{txtYearWeek.Text}' "
        End If

        If rbByDate.Checked Then
            Dim sKms_TD As String = SqlDate(dtpByDate.Value)
            sDateField = " AccountTransactions.Transdate, "
            sWhere1 = $" AccountTransactions.Transdate = {sKms_TD} "
        End If

        'Adding 'and' Between Date Field and where
        If (rbByWeek.Checked And sClassGuid.Length > 0) Then
            ' Example with class and week: the clause becomes "class = 'g' and YearWeek = 'w' and
            ' EntryType = 2 ...".
            sWhere = " and " & sWhere
        End If

        If (rbByDate.Checked And (sClassGuid.Length > 0 Or sWhere.Length > 0)) Then
            sWhere1 = " and " & sWhere1
        End If

        'Adding 'and' Between class Field and where
        If (sWhere1.Length + sClassGuid.Length + sWhere.Length) > 0 Then
            ' The trailing " and " joins the optional filters to the fixed EntryType condition;
            ' with no filter at all the clause starts directly with EntryType = 2.
            sWhere &= " and "
        End If

        sWhere2 = $" SELECT DISTINCT AccountTransactions.YearWeek, {sDateField} AccountTransactions.FamilyGUID, AccountTransactions.EntryType, Classifications.Name, Classifications.ClassificationsGUID " +
                  " FROM ((Sessions INNER JOIN AccountTransactions On Sessions.SessionsGUID = AccountTransactions.EntryGuid) INNER JOIN Classifications On Sessions.ClassGUID = Classifications.ClassificationsGUID )
                                 Inner Join Children on AccountTransactions.ChildGuid  =  Children.ChildrenGuid " &
                  $" WHERE {sClassGuid} {sWhere1} {sWhere}  AccountTransactions.EntryType = 2  and Children.Visible = True "

        Dim dtable = gblDBConnector.GetDataTable(sWhere2)
        Dim Fams As String = ""

        ' Builds a single string of quoted GUIDs such as "'a','b'," used for substring matching
        ' below.
        For Each a In dtable.Rows
            Fams &= "'" & a.Item("FamilyGUID") & "',"
        Next

        For Each FamRow In dtFamilies.Rows
            ' Only guardian numbers of exactly ten characters are matched; shorter or longer ones
            ' raise a message per family and keep their previous Selected value.
            If FamRow("GuardianMobile").ToString.Length < 10 Then
                MessageBox.Show(FamRow("GuardianName") & " Not a Valid Mobile Number", "Not Included")
            ElseIf FamRow("GuardianMobile").ToString.Length > 10 Then
                MessageBox.Show(FamRow("GuardianName") & " Spaces in Mobile Number", "Not Included")
            Else
                FamRow("Selected") = Fams.Contains(FamRow("ID").ToString)
            End If
        Next
    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs)
        cmbClasses.SelectedIndex = -1
        If clsYearWeekDates.ValidYearWeek(txtYearWeek.Text) Then
            Dim dateN, dFriday As Date
            dateN = GetMondayDateFromYW(txtYearWeek.Text)
            ' The label shows the Monday of the entered week and the date six days later.
            dFriday = DateAdd(DateInterval.Day, 6, dateN)
            lblDisplayDates.Text = dateN & " - " & dFriday
        End If
    End Sub

    ''' <summary>
    ''' With a class filter on, a week or date mode must also be chosen before refreshing.
    ''' </summary>
    Private Sub butRefreshSelection_Click(sender As Object, e As EventArgs) Handles butRefreshSelection.Click
        If chkByClass.Checked Then
            If (rbByWeek.Checked = False And rbByDate.Checked = False) Then
                MessageBox.Show("Week Number or Date Required")
                Exit Sub
            End If
        End If

        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Handles both radio buttons; the date picker shows whenever week mode is off.
    ''' </summary>
    Private Sub rbByWeek_CheckedChanged(sender As Object, e As EventArgs) Handles rbByDate.CheckedChanged, rbByWeek.CheckedChanged
        txtYearWeek.Visible = rbByWeek.Checked
        lblDisplayDates.Visible = rbByWeek.Checked
        dtpByDate.Visible = Not rbByWeek.Checked
        butRefreshSelection.Visible = True
        butSelect.Visible = False
    End Sub

    ''' <summary>
    ''' The button text doubles as the toggle state: "Select All" ticks only rows whose guardian
    ''' number has at least ten characters, otherwise every row is cleared.
    ''' </summary>
    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click

        For Each FamRow In dtFamilies.Rows
            If butSelect.Text = "Select All" Then
                If FamRow("GuardianMobile").ToString.Length >= 10 Then
                    FamRow("Selected") = True
                End If
            Else
                FamRow("Selected") = False
            End If
        Next

        butSelect.Text = If(butSelect.Text = "Select All", "Deselect All", "Select All")
    End Sub

    ''' <summary>
    ''' Errors during loading are shown to the user, and the Finally block re-enables the panels in
    ''' every case.
    ''' </summary>
    Private Async Sub LoadFormAsync()
        Try
            BeginLongTask()

            Await Task.Run(Sub()
                               InitFamilyTable()
                               CentreSettingsManager.GetAll(True)
                           End Sub)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Async Sub btnSendSms_Click(sender As Object, e As EventArgs) Handles btnSendSms.Click
        Dim smsManager As New clsSMSManager()
        Try
            BeginLongTask()

            Dim selectedNumbers = New List(Of String)()
            ' Commits pending grid edits into dtFamilies so the latest checkbox changes are read
            ' below.
            grdList.UpdateData()
            For Each fam As DataRow In dtFamilies.Rows
                Dim isSelected = BoolCheck(fam("Selected"))

                Dim guardianPhoneNumber = $"{fam("GuardianMobile")}"
                ' Mid drops the first character and spaces are stripped afterwards; example: "0412
                ' 345 678" becomes "412345678".
                guardianPhoneNumber = Mid(guardianPhoneNumber, 2)

                If isSelected And Not String.IsNullOrWhiteSpace(guardianPhoneNumber) Then
                    selectedNumbers.Add(guardianPhoneNumber.Replace(" ", ""))

                    Dim partnerPhoneNumber = $"{fam("PartnerMobile")}"
                    partnerPhoneNumber = Mid(partnerPhoneNumber, 2)

                    ' A partner number is only added when the family is selected and has a
                    ' non-blank guardian number.
                    If chkIncludePartner.Checked AndAlso Not String.IsNullOrWhiteSpace(partnerPhoneNumber.Replace(" ", "")) Then
                        selectedNumbers.Add(partnerPhoneNumber.Replace(" ", ""))
                    End If
                End If
            Next

            ' These checks run inside the Try, so Exit Sub still passes through Finally and
            ' re-enables the form.
            If String.IsNullOrWhiteSpace(txtMessage.Text) Then
                MessageBox.Show("Please type some text to send")
                Exit Sub
            End If

            If Not selectedNumbers.Any Then
                MessageBox.Show("Please type at least one family to send")
                Exit Sub
            End If

            ' All numbers go in one call with the same text.
            Await smsService.SendTextAsync(txtMessage.Text, selectedNumbers, Nothing)
            Await Task.Delay(TimeSpan.FromSeconds(1))

            ' The register is updated with the number of entries sent, guardian and partner
            ' numbers both counted, and only after the send completes without an exception.
            smsManager.UpdateSMSRegister(selectedNumbers.Count)
            MessageBox.Show("Message sent")

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
            Exit Sub
        Finally
            FinishLongTask()
        End Try
    End Sub
End Class

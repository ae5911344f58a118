Imports System.Reflection
Imports EVNEFEN

' The accounts and payments jobs (J21 to J24, J35), each on a centre of its own: the database, its
' tables and the first centre made by the program's setup, then a class, a session, a family with
' a child and a payment type. They work on the program's globals, so they run one at a time with
' the other database tests.
<Collection("Program database")>
Public Class JobsAccountsTests
    Implements IClassFixture(Of StandInServers), IDisposable

    Private Const Week As String = "2611"
    Private ReadOnly Monday As Date = #3/16/2026#
    Private Db As String
    Private ClassGuid, SessionGuid, FamilyGuid, ChildGuid, CashGuid As String
    ' What the message boxes said, in order.
    Private ReadOnly Messages As New List(Of String)

    Private Function CloseAndKeep() As ModalHandler
        Return KeepAndClose(Messages)
    End Function

    ' A new centre as the first start makes it, in week 2611, with the Koalas class and its Full
    ' day session ($100, 9:00 to 17:00), the Smith family and their child Bella, Cash among the
    ' payment types and no BCP support.
    Private Sub NewCentre(name As String)
        Db = "evnefen_jobsaccounts_" & name
        SetUpCentre(Db)
        ClassGuid = Guid.NewGuid().ToString()
        SessionGuid = Guid.NewGuid().ToString()
        FamilyGuid = Guid.NewGuid().ToString()
        ChildGuid = Guid.NewGuid().ToString()
        CashGuid = Guid.NewGuid().ToString()
        Execute(gblConnectionString,
                $"UPDATE CentreDetails SET YearWeek = '{Week}', EmailAddress = 'office@sunny.example'",
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, TypeOfCare) VALUES ('{ClassGuid}', 1, 'KOALA', 'Koalas', 1, 0), ('{CashGuid}', 3, 'CASH', 'Cash', 1, NULL)",
                $"INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish, Hours, Cost, Visible) VALUES ('{SessionGuid}', 'Full day', '{ClassGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 8, 100, 1)",
                $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, Email, Visible) VALUES ('{FamilyGuid}', 'Smith', 'Jo', 'jo@family.example', 1)",
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Gender, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Bella', 'Smith', 'F', 1)")
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        ' The 2020 business continuity support turned off, as the centre details screen does.
        CentreSettingsManager.Initialise()
        CentreSettingsManager.SaveValue("BCPPaymentsEnabled", False)
        clsCentreDetails.KMLoginFirstName = "Gina"
        clsCentreDetails.KMLoginLastName = "Five"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DropCentre(Db)
    End Sub

    <Fact>
    Public Sub J21_AWeekEnteredOnTheAccountScreenAndAReceiptForItLeaveTheFamilyOwingTheRest()
        NewCentre("j21")
        MailToTheSink()
        gblChildGuid = Guid.Parse(ChildGuid)
        Using modal = CloseAndKeep(), accounts As New frmAccountEntry()
            accounts.Show()
            Assert.Equal(Week, CStr(accounts.grdAccount.GetRow().Cells("YearWeek").Value))

            ' The week: the Full day session on the Tuesday row.
            Using entry As New frmAccountEntryWeek(Guid.Parse(ChildGuid), Week, TypeOfCare.LongDayCare)
                entry.Show()
                Assert.Equal(5, entry.grdTransactions.RowCount)
                Edit(entry.grdTransactions, 1, "EntryGuid", SessionGuid)
                Assert.Equal("Koalas - Full day", entry.grdTransactions.GetRow(1).Cells("EntryGuid").Text)
                entry.btnOk.PerformClick()
            End Using
            Dim fee = Rows($"Select TransDate, Amount, Description From AccountTransactions Where ChildGuid = '{ChildGuid}' And EntryType = 2").Single()
            Assert.Equal(Monday.AddDays(1), CDate(fee("TransDate")))
            Assert.Equal(100D, CDec(fee("Amount")))
            accounts.btnRefresh.PerformClick()
            Assert.Equal(100D.ToString("n2"), accounts.txtFamilyBalance.Text)

            ' A receipt of 40 in cash for Bella on the Wednesday.
            Using receipt As New frmAccountEntryReceiptsAddNew(Guid.Parse(ChildGuid), Week, Guid.Parse(FamilyGuid))
                receipt.Show()
                receipt.cmbDate.SelectedIndex = 2
                receipt.cmbPaymentType.SelectedValue = CashGuid
                Edit(receipt.grdReceipts, 0, "AmountPaid", 40D)
                Assert.Equal("40", receipt.txtReceiptTotal.Text)
                receipt.btnSave.PerformClick()
            End Using
            Dim paid = Rows($"Select ReceiptNo, TotalAmount, ReceiptDate From Receipt Where FamilyGuid = '{FamilyGuid}'").Single()
            Assert.Equal(40D, CDec(paid("TotalAmount")))
            Assert.Equal(Monday.AddDays(2), CDate(paid("ReceiptDate")))
            accounts.btnRefresh.PerformClick()
            Assert.Equal(60D.ToString("n2"), accounts.txtFamilyBalance.Text)

            ' The receipts viewer lists it for the week.
            Using viewer As New frmAccountEntryReceiptsViewer(Guid.Parse(ChildGuid), Week, Guid.Parse(FamilyGuid))
                viewer.Show()
                Assert.Equal(1, viewer.grdHeader.RowCount)
                Assert.Equal(40D, CDec(viewer.grdHeader.GetRow(0).Cells("TotalAmount").Value))
            End Using

            ' The family's statement, mailed to Jo from the print options.
            Dim since = Date.Now.AddSeconds(-1)
            Using options As New frmAccountEntryPrintOptions With {.SingleFamilyGuid = FamilyGuid}
                options.Show()
                options.chkTransactions.Checked = True
                options.butEmail.PerformClick()
                WaitFor(Function() options.IsDisposed OrElse Messages.Any())
            End Using
            Assert.True(Messages.Count = 0, String.Join("|", Messages))
            Dim mail = Assert.Single(MailsTo("jo@family.example", since))
            Assert.Contains("Smith Jo - Family Statement", mail)
            Assert.Contains(".pdf", mail)

            ' The receipt, mailed to Jo from its own print options (as the viewer's Email opens them).
            since = Date.Now.AddSeconds(-1)
            Using options As New frmReceiptPrintOptions With {.ReceiptNoToPrint = CLng(paid("ReceiptNo")), .SingleFamilyGuid = FamilyGuid, .SubjectText = "Receipt - Sunny Days"}
                options.Show()
                WaitFor(Function() options.txtGuardianEmail.Text = "jo@family.example")
                options.butEmail.PerformClick()
                WaitFor(Function() Messages.Any())
            End Using
            Assert.Equal("Complete: Receipt Sent", Messages.Single())
            Assert.Single(MailsTo("jo@family.example", since), Function(m) m.Contains("Subject: Receipt - Sunny Days") AndAlso m.Contains(".PDF"))
            accounts.Close()
        End Using
    End Sub

    ' Two people open a new receipt for the Smiths at once and both save one: the second is
    ' numbered after the first.
    <Fact>
    Public Sub J21_TwoReceiptsOpenedAtOnceAndBothSavedGetTheirOwnNumbers()
        NewCentre("j21b")
        Using modal = CloseAndKeep(),
              first As New frmAccountEntryReceiptsAddNew(Guid.Parse(ChildGuid), Week, Guid.Parse(FamilyGuid)),
              second As New frmAccountEntryReceiptsAddNew(Guid.Parse(ChildGuid), Week, Guid.Parse(FamilyGuid))
            first.Show()
            second.Show()
            For Each receipt In {first, second}
                receipt.cmbDate.SelectedIndex = 2
                receipt.cmbPaymentType.SelectedValue = CashGuid
                Edit(receipt.grdReceipts, 0, "AmountPaid", 40D)
                receipt.btnSave.PerformClick()
            Next
        End Using
        Assert.Empty(Messages)
        Dim numbers = Rows($"Select ReceiptNo From Receipt Where FamilyGuid = '{FamilyGuid}' Order By ReceiptNo").Select(Function(r) CLng(r("ReceiptNo")))
        Assert.Equal({1L, 2L}, numbers)
    End Sub

    ' Bella's Tuesday is removed from another computer while her week is open here (under the
    ' main window, which owns the error message), and a Wednesday is added here: OK says the save
    ' failed and the week stays open with the Wednesday.
    <Fact>
    Public Sub J21_AWeekWhoseSaveFailsStaysOpenWithItsEdits()
        NewCentre("j21c")
        BookTuesday()
        Using main As New frmMDIParent(), modal = CloseAndKeep(), entry As New frmAccountEntryWeek(Guid.Parse(ChildGuid), Week, TypeOfCare.LongDayCare)
            entry.Show()
            Execute(gblConnectionString, $"DELETE FROM AccountTransactions Where ChildGuid = '{ChildGuid}'")
            Edit(entry.grdTransactions, 2, "EntryGuid", SessionGuid)
            entry.btnOk.PerformClick()
            Assert.Single(Messages, Function(m) m.StartsWith("Unsuccessful"))
            Assert.True(entry.Visible)
            Assert.Equal("Koalas - Full day", entry.grdTransactions.GetRow(2).Cells("EntryGuid").Text)
        End Using
    End Sub

    ' Pumps the window messages until the condition holds (the form awaits work of its own).
    Private Sub WaitFor(condition As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(60)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition(), "timed out; " & String.Join("|", Messages))
    End Sub

    ' Bella's Tuesday of the centre's week, priced as generating the week (J16) leaves it.
    Private Sub BookTuesday()
        Execute(gblConnectionString, $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid, Amount, FeeGenerated, TypeOfCare) VALUES
                    ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '{Week}', '2026-03-17', 2, '{SessionGuid}', 100, 1, 0)")
    End Sub

    ' What Bella owes over all her weeks.
    Private Function Owing() As Decimal
        Return CDec(gblDBConnector.GetSQLValue($"Select Sum(AmountDue - AmountPaid) From AccountSummary Where ChildGuid = '{ChildGuid}'"))
    End Function

    <Fact>
    Public Sub J22_GlobalFeesAndSurchargesChargeTheChosenDayAndComeOffAgainAndGlobalPaymentsAreReceipted()
        NewCentre("j22")
        BookTuesday()
        Dim lateGuid = Guid.NewGuid().ToString()
        Dim sickGuid = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible) VALUES ('{lateGuid}', 21, 'LATE', 'Late pick-up', 1), ('{sickGuid}', 4, 'SICK', 'Sick day', 1)")
        Dim tuesday = Rows($"Select AccountTransactionsGuid From AccountTransactions Where ChildGuid = '{ChildGuid}'").Single()(0)
        Using modal = CloseAndKeep()
            ' A late pick-up fee of 15 on the Tuesday of the Koalas.
            Using form As New frmGlobalAdditionalFeesAdd()
                form.Show()
                form.txtWeekNo.Text = Week
                form.butSelectAll.PerformClick()
                form.RadioButtonTuesday.Checked = True
                form.butRefreshGrid.PerformClick()
                Assert.Equal("Y", form.grdDisplay.GetRow(0).Cells("Tue").Value)
                form.butSelectAllChildren.PerformClick()
                form.cmbAdditionalFee.SelectedValue = lateGuid
                form.txtAmount.Text = "15"
                form.butAllocate.PerformClick()
            End Using
            Assert.Equal(15D, CDec(gblDBConnector.GetSQLValue($"Select AdditionalFeeAmount From AccountTransactions Where AccountTransactionsGuid = '{tuesday}'")))
            Assert.Equal(115D, Owing())
            Using form As New frmGlobalAdditionalFeesRemove()
                form.Show()
                form.dtpDate.Value = Monday.AddDays(1)
                form.butRefreshGrid.PerformClick()
                Edit(form.grdDisplay, 0, "Selected", True)
                form.butRemove.PerformClick()
            End Using
            Assert.Equal(100D, Owing())

            ' A sick day surcharge of 30 on the Tuesday, then taken off, by a user named O'Neill.
            clsCentreDetails.KMLoginLastName = "O'Neill"
            Using form As New frmGlobalSurchargesCCS()
                form.Show()
                form.txtWeekNo.Text = Week
                form.butSelectAll.PerformClick()
                form.chkTuesday.Checked = True
                form.butRefreshGrid.PerformClick()
                form.butSelectAllChildren.PerformClick()
                form.cmbDate.SelectedIndex = 1
                form.cmbSurcharge.SelectedValue = sickGuid
                form.txtSurchargeAmount.Text = "30"
                form.butAllocate.PerformClick()
            End Using
            Assert.Equal(30D, CDec(gblDBConnector.GetSQLValue($"Select Amount From AccountTransactions Where ChildGuid = '{ChildGuid}' And EntryType = 6")))
            Assert.Equal(130D, Owing())
            Using form As New frmGlobalSurchargesRemoveCCS()
                form.Show()
                form.dtpDate.Value = Monday.AddDays(1)
                form.butRefreshGrid.PerformClick()
                form.butSelectAll.PerformClick()
                form.butRemove.PerformClick()
            End Using
            Assert.Equal(100D, Owing())

            ' A payment of 60 for Bella.
            Using form As New frmGlobalPayemtnsAdd()
                form.Show()
                form.txtDate.Text = "18/03/2026"
                form.cmbPaymentType.SelectedValue = CashGuid
                Edit(form.GridEX1, 0, "Payment", 60D)
                form.butUpdatePayments.PerformClick()
                Assert.Equal("1", CStr(form.GridEX1.GetRow(0).Cells("Receipt").Value))
            End Using
            Assert.Equal(60D, CDec(gblDBConnector.GetSQLValue($"Select TotalAmount From Receipt Where FamilyGuid = '{FamilyGuid}' And ReceiptNo = 1")))
            Assert.Equal(40D, Owing())
        End Using
        ' The one message: "Payments Allocated".
        Assert.Single(Messages)
    End Sub

    ' The mails the sink kept since the time given that went to the address.
    Private Shared Function MailsTo(address As String, since As Date) As String()
        Return MailsSince(since).Where(Function(t) t.Contains($"X-Envelope-To: <{address}>")).ToArray()
    End Function

    Private Shared Sub Raise(form As Form, handler As String)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub J23_AThirdPartyPaymentIsSavedAndTheThirdPartysStatementIsMailedToIt()
        NewCentre("j23")
        MailToTheSink()
        Dim council = Guid.NewGuid().ToString()
        Dim address = $"fees.{council.Substring(0, 8)}@council.example"
        Execute(gblConnectionString, $"INSERT INTO ThirdParties (ThirdPartiesGuid, Organisation, Surname, FirstName, Email) VALUES ('{council}', 'Shire Council', 'Grant', 'Kim', '{address}')",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid, Amount, ThirdPartyGuid, ThirdPartyAmount, SessionName, FeeGenerated) VALUES
                    ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '{Week}', '2026-03-17', 2, '{SessionGuid}', 100, '{council}', 50, 'Full day', 1)")
        Dim since = Date.Now.AddSeconds(-1)
        Using modal = CloseAndKeep()
            Using entry As New frmAccountEntryWeek(Guid.Parse(ChildGuid), Week, TypeOfCare.LongDayCare)
                entry.Show()
                Assert.Contains("Shire Council", entry.grdTransactions.GetRows().Select(Function(r) r.Cells("ThirdPartyGuid").Text))
            End Using
            ' The council pays 30 in cash for Bella.
            Using form As New frmThirdPartyPayments()
                form.Show()
                form.cmbChild.SelectedValue = ChildGuid
                Raise(form, "cmbChild_DropDownClosed")
                form.cmbThirdParty.SelectedValue = council
                Raise(form, "cmbThirdParty_DropDownClosed")
                form.butInsert.PerformClick()
                Edit(form.GridEX1, 0, "EntryGuid", CashGuid)
                Assert.Equal("Cash", form.GridEX1.GetRow(0).Cells("EntryGuid").Text)
                Edit(form.GridEX1, 0, "Amount", 30D)
                form.butSave.PerformClick()
                ' Scrolled to its last column, the grid is cleared for the next child and still shows.
                Dim view = form.GridEX1.Controls.OfType(Of DataGridView)().Single()
                view.CurrentCell = view(view.ColumnCount - 1, 0)
                Raise(form, "cmbChild_DropDownClosed")
                Application.DoEvents()
                Assert.True(form.Visible)
            End Using
            Dim payment = Rows($"Select Amount, ThirdPartyGuid, YearWeek From AccountTransactions Where ChildGuid = '{ChildGuid}' And EntryType = 16").Single()
            Assert.Equal(30D, CDec(payment("Amount")))
            Assert.Equal(council, CStr(payment("ThirdPartyGuid")))

            ' Its statement for the last five weeks, by mail.
            Using form As New frmThirdPartyStatements()
                form.Show()
                form.butSelect.PerformClick()
                form.butEmail.PerformClick()
            End Using
        End Using
        Assert.True(Messages.Count = 0, String.Join("|", Messages))
        Dim mail = Assert.Single(MailsTo(address, since))
        Assert.Contains("Shire Council.pdf", mail)
    End Sub

    ' Bella picked with the council, then the blank entry of the child list: no child is shown
    ' chosen, so Insert adds no payment row.
    <Fact>
    Public Sub J23_NoThirdPartyPaymentIsAddedOnceTheBlankChildIsPicked()
        NewCentre("j23b")
        Dim council = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"INSERT INTO ThirdParties (ThirdPartiesGuid, Organisation) VALUES ('{council}', 'Shire Council')",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid, Amount, ThirdPartyGuid) VALUES
                    ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '{Week}', '2026-03-17', 2, '{SessionGuid}', 100, '{council}')")
        Using modal = CloseAndKeep(), form As New frmThirdPartyPayments()
            form.Show()
            form.cmbChild.SelectedValue = ChildGuid
            Raise(form, "cmbChild_DropDownClosed")
            form.cmbThirdParty.SelectedValue = council
            Raise(form, "cmbThirdParty_DropDownClosed")
            form.cmbChild.SelectedIndex = 0
            Raise(form, "cmbChild_DropDownClosed")
            form.butInsert.PerformClick()
            Assert.Equal(0, form.GridEX1.RowCount)
        End Using
        Assert.Empty(Messages)
    End Sub

    ' A statement message with an apostrophe goes to the third party's statement as one string
    ' literal of the report's formula.
    <Fact>
    Public Sub J23_AThirdPartyStatementMessageWithAnApostropheIsOneLiteral()
        NewCentre("j23m")
        Dim council = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"INSERT INTO ThirdParties (ThirdPartiesGuid, Organisation, Surname, FirstName) VALUES ('{council}', 'Shire Council', 'Grant', 'Kim')",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid, Amount, ThirdPartyGuid, ThirdPartyAmount, SessionName, FeeGenerated) VALUES
                    ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '{Week}', '2026-03-17', 2, '{SessionGuid}', 100, '{council}', 50, 'Full day', 1)")
        Using modal = CloseAndKeep(), form As New frmThirdPartyStatements()
            form.Show()
            form.txtStatementMessage.Text = "It's due by Friday"
            form.butSelect.PerformClick()
            form.butPDFs.PerformClick()
            Dim report = CType(GetType(frmThirdPartyStatements).GetField("Rpt", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), crtThirdPartyStatements)
            Assert.Equal("'It''s due by Friday'", report.DataDefinition.FormulaFields("StatementMessage").Text)
        End Using
        Assert.Empty(Messages)
    End Sub

    ' Pumps the window messages until the condition holds, closing the message boxes on the way;
    ' the progress dialog is left to finish its work.
    Private Sub WaitWhileWorking(condition As Func(Of Boolean))
        Using modal As New ModalHandler(Sub(f)
                                            Dim progress = TryCast(f, frmGenericProgressDialog)
                                            If progress Is Nothing Then
                                                Messages.Add(f.Text & ": " & MessageText(f))
                                                f.Close()
                                            ElseIf progress.ProcessTask?.IsCompleted Then
                                                progress.Close()
                                            End If
                                        End Sub)
            WaitFor(condition)
        End Using
    End Sub

    ' The centre on EziDebit with a digital key of this run's own, as the centre details screen
    ' saves it, the Smiths paying by it; the key is returned.
    Private Function OnEziDebit() As String
        Dim key = "g5-" & Guid.NewGuid().ToString("N")
        Execute(gblConnectionString, "UPDATE CentreDetails SET PaymentGatewayType = 'ezidebit'",
                $"INSERT INTO PaymentGatewaySettings (GatewayType, SettingKey, SettingValue) VALUES ('ezidebit', 'digitalkey', '{key}')",
                $"UPDATE Families SET EziDebit = 1, GuardiansStreet = '1 Main St' WHERE FamilyGuid = '{FamilyGuid}'")
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        RegisterGateways()
        Return key
    End Function

    ' The centre's EzyPay account, with the merchant ID given, in its gateway settings.
    Private Shared Function EzyPaySettings(merchantId As String) As String
        Return $"INSERT INTO PaymentGatewaySettings (GatewayType, SettingKey, SettingValue) VALUES ('ezypay', 'client-id', 'sunny'), ('ezypay', 'client-secret', 's3cret'), ('ezypay', 'username', 'gina'), ('ezypay', 'password', 'sunny55'), ('ezypay', 'merchant-id', '{merchantId}')"
    End Function

    ' The Smiths with their bank account, uploaded to the centre's gateway (as many times as asked,
    ' on one opening of the screen).
    Private Sub UploadTheSmithsBankAccount(Optional times As Integer = 1)
        Using form As New frmEziDebitCustomers()
            form.Show()
            WaitWhileWorking(Function() form.grdCustomers.RowCount = 1)
            form.grdCustomers.MoveToRowIndex(0)
            For upload = 1 To times
                ' An upload clears the payment choice, so it is made again each time.
                form.rbBankAccount.Checked = True
                form.txtBSB.Text = "062000"
                form.txtBankAccNo.Text = "12345678"
                form.lblReturnMessage.Text = ""
                form.btnUpload.PerformClick()
                WaitWhileWorking(Function() (form.lblReturnMessage.Text = "Customer Details Updated..." AndAlso Not form.UseWaitCursor) OrElse Messages.Any())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub J35_AnEziDebitCustomerIsUploadedTheFamilysBalanceIsDebitedAndTheDownloadedPaymentBecomesAReceipt()
        NewCentre("j35")
        BookTuesday()
        Call New AccountFeeGenerator().SummariseAccount(ChildGuid, FamilyGuid, Week)
        Dim key = OnEziDebit()

        UploadTheSmithsBankAccount()
        Assert.Empty(Messages)
        Dim customer = Rows($"Select CustomerId, KMStatus From FamilyPaymentGateway Where FamilyGuid = '{FamilyGuid}' And GatewayType = 'ezidebit'").Single()
        Dim kept = StandInServers.Kept("ezidebit:customers").Single(Function(c) CStr(c("DigitalKey")) = key)
        Assert.Equal(CStr(kept("EzidebitCustomerID")), CStr(customer("CustomerId")))
        Assert.Equal("DR", CStr(kept("PaymentMethod")))
        Assert.Equal("1 Main St", CStr(kept("AddressLine1")))
        ' The street changed and uploaded again goes to the customer kept.
        Execute(gblConnectionString, $"UPDATE Families SET GuardiansStreet = '2 Side St' WHERE FamilyGuid = '{FamilyGuid}'")
        UploadTheSmithsBankAccount()
        Assert.Equal("2 Side St", CStr(StandInServers.Kept("ezidebit:customers").Single(Function(c) CStr(c("DigitalKey")) = key)("AddressLine1")))

        ' The 100 Bella owes, debited.
        Using form As New frmEziDebitUpload()
            form.Show()
            WaitWhileWorking(Function() form.txtYearWeekNo.RowCount = 1)
            Assert.Equal(100D, CDec(form.txtYearWeekNo.GetRow(0).Cells("UploadAmount").Value))
            form.butSelect.PerformClick()
            form.btnUpload.PerformClick()
            WaitWhileWorking(Function() $"{form.txtYearWeekNo.GetRow(0).Cells("Status").Value}" <> "" AndAlso form.btnUpload.Enabled)
            Assert.Equal("Uploaded", form.txtYearWeekNo.GetRow(0).Cells("Status").Value)
        End Using
        Dim reference = CStr(Rows($"Select EziKmReference From EziDebitTransactions Where ChildGuid = '{ChildGuid}' And KMStatus = 'pending'").Single()(0))
        Assert.Equal(100D, CDec(StandInServers.Kept("ezidebit:payments").Single(Function(p) CStr(p("PaymentReference")) = reference)("PaymentAmount")))

        ' Downloaded once the bank has debited it: a receipt for the 100.
        StandInServers.TestCall($"/stub/ezidebit/payment/{Uri.EscapeDataString(reference)}", "{""status"": ""S""}")
        Using form As New frmEziDebitPayments()
            form.Show()
            WaitWhileWorking(Function() form.grdPayments.RowCount = 1)
            form.btnDownloadPayments.PerformClick()
            WaitWhileWorking(Function() form.btnDownloadPayments.Enabled AndAlso Not IsDBNull(gblDBConnector.GetSQLValue($"Select KMReceiptId From EziDebitTransactions Where EziKmReference = '{reference}'")))
        End Using
        Assert.Empty(Messages)
        Assert.Equal(100D, CDec(gblDBConnector.GetSQLValue($"Select TotalAmount From Receipt Where FamilyGuid = '{FamilyGuid}'")))
        Assert.Equal(0D, Owing())
    End Sub

    ' The Smiths of Ashgrove on EzyPay (a merchant of this run's own): their bank account kept in the
    ' vault as their payment method, the 100 Bella owes invoiced under the reference the centre keeps,
    ' and, once EzyPay has collected it, downloaded as paid (no fee) and receipted.
    <Fact>
    Public Sub J35_AnEzyPayCustomersBalanceIsInvoicedUnderTheReferenceTheCentreKeeps()
        NewCentre("ezypay")
        BookTuesday()
        Call New AccountFeeGenerator().SummariseAccount(ChildGuid, FamilyGuid, Week)
        Dim suburb = Guid.NewGuid().ToString()
        Execute(gblConnectionString, "UPDATE CentreDetails SET PaymentGatewayType = 'ezypay'", $"UPDATE Families SET EziDebit = 1, GuardiansSuburbGuid = '{suburb}' WHERE FamilyGuid = '{FamilyGuid}'",
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Name, Text1, Text2, Visible) VALUES ('{suburb}', 14, 'ASHGROVE', 'QLD', '4060', 1)",
                EzyPaySettings($"m-{Guid.NewGuid():N}"))
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        RegisterGateways()
        UploadTheSmithsBankAccount()
        Assert.NotEmpty($"{gblDBConnector.GetSQLValue($"Select PaymentMethod From FamilyPaymentGateway Where FamilyGuid = '{FamilyGuid}'")}")
        Assert.Equal("ASHGROVE", CStr(StandInServers.Kept("ezypay:/v2/billing/customers").Single(Function(c) CStr(c("referenceCode")) = FamilyGuid)("address")("city")))
        Using form As New frmEziDebitUpload()
            form.Show()
            WaitWhileWorking(Function() form.txtYearWeekNo.RowCount = 1)
            form.butSelect.PerformClick()
            form.btnUpload.PerformClick()
            WaitWhileWorking(Function() $"{form.txtYearWeekNo.GetRow(0).Cells("Status").Value}" <> "" AndAlso form.btnUpload.Enabled)
        End Using
        Assert.Empty(Messages)
        Dim reference = CStr(gblDBConnector.GetSQLValue($"Select EziKmReference From EziDebitTransactions Where ChildGuid = '{ChildGuid}'"))
        Assert.Equal(100D, CDec(StandInServers.Kept("ezypay:/v2/billing/invoices").Single(Function(i) CStr(i("memo")) = reference)("items")(0)("amount")("value")))

        StandInServers.TestCall($"/stub/ezypay/invoice/{gblDBConnector.GetSQLValue($"Select EziPaymentId From EziDebitTransactions Where EziKmReference = '{reference}'")}", "{""status"": ""paid""}")
        Using form As New frmEziDebitPayments()
            form.Show()
            WaitWhileWorking(Function() form.grdPayments.RowCount = 1)
            form.btnDownloadPayments.PerformClick()
            WaitWhileWorking(Function() form.btnDownloadPayments.Enabled AndAlso Not IsDBNull(gblDBConnector.GetSQLValue($"Select KMReceiptId From EziDebitTransactions Where EziKmReference = '{reference}'")))
        End Using
        Assert.Empty(Messages)
        Dim paid = Rows($"Select EziPaymentStatus, EziPaymentAmount, GatewayTransactionFee From EziDebitTransactions Where EziKmReference = '{reference}'").Single()
        Assert.Equal({"paid", "100", "0"}, {CStr(paid(0)), CDec(paid(1)).ToString("0"), CDec(paid(2)).ToString("0")})
        Assert.Equal(0D, Owing())
    End Sub

    ' One EzyPay payment of the Smiths, for Bella (60) and Tom (40): its refund asks back both.
    <Fact>
    Public Sub J35_TheRefundOfAPaymentForTwoChildrenAsksBackWhatEachWasPaid()
        NewCentre("refund")
        Execute(gblConnectionString, "UPDATE CentreDetails SET PaymentGatewayType = 'ezypay'",
                EzyPaySettings("m-refund"),
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES (UUID(), '{FamilyGuid}', 'Tom', 'Smith', 1)",
                $"INSERT INTO EziDebitTransactions (EziDebitTransactionsGuid, ChildGuid, FamilyGuid, KMStatus, KMReceiptId, UploadedDate, UploadedAmount, EziKmReference, GatewayType)
                    SELECT UUID(), ChildrenGuid, FamilyGuid, 'paid', '1', CURDATE(), IF(FirstName = 'Bella', 60, 40), 'REF-1', 'ezypay' FROM Children WHERE FamilyGuid = '{FamilyGuid}'")
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        RegisterGateways()
        Dim asked As String() = Nothing
        Using form As New frmEziDebitPayments()
            form.Show()
            WaitWhileWorking(Function() form.grdPayments.DataSource IsNot Nothing)
            form.btnFilterAllPayments.PerformClick()
            form.grdPayments.MoveToRowIndex(0)
            Using modal As New ModalHandler(Sub(f)
                                                Dim refund = TryCast(f, frmGatewayRefundPaymentDialog)
                                                If refund IsNot Nothing Then asked = refund.lstRefundItems.Items.Cast(Of String)().ToArray() Else Messages.Add(MessageText(f))
                                                f.Close()
                                            End Sub)
                form.btnRefundPayment.PerformClick()
            End Using
        End Using
        Assert.Empty(Messages)
        Assert.Equal({" - Smith, Bella: $ 60.00", " - Smith, Tom: $ 40.00"}, asked.OrderBy(Function(s) s))
    End Sub

    ' The Smiths paid by EziDebit before the centre moved to EzyPay: their new bank account becomes
    ' their EzyPay method, and the EziDebit token is not sent to EzyPay as the method it replaces.
    <Fact>
    Public Sub J35_AFamilyKnownOnlyToAnotherGatewayHasItsNewAccountLinkedAsItsMethod()
        NewCentre("moved")
        Execute(gblConnectionString, "UPDATE CentreDetails SET PaymentGatewayType = 'ezypay'", $"UPDATE Families SET EziDebit = 1 WHERE FamilyGuid = '{FamilyGuid}'",
                EzyPaySettings($"m-{Guid.NewGuid():N}"),
                $"INSERT INTO FamilyPaymentGateway (FamilyPaymentGatewayGuid, FamilyGuid, GatewayType, CustomerId, PaymentMethod) VALUES (UUID(), '{FamilyGuid}', 'ezidebit', 'E-1', 'ezidebit-token')")
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        RegisterGateways()
        UploadTheSmithsBankAccount()
        Assert.Empty(Messages)
        Dim customer = StandInServers.Kept("ezypay:/v2/billing/customers").Single(Function(c) CStr(c("referenceCode")) = FamilyGuid)
        Dim token = CStr(gblDBConnector.GetSQLValue($"Select PaymentMethod From FamilyPaymentGateway Where FamilyGuid = '{FamilyGuid}' And GatewayType = 'ezypay'"))
        Assert.Equal(token, CStr(customer("paymentmethods")?("paymentMethodToken")))
    End Sub

    ' The Smiths' bank account uploaded twice on one opening of the EzyPay customers screen: the
    ' second upload replaces the method that the first one saved.
    <Fact>
    Public Sub J35_ASecondUploadOnTheSameScreenReplacesTheMethodTheFirstSaved()
        NewCentre("twice")
        Execute(gblConnectionString, "UPDATE CentreDetails SET PaymentGatewayType = 'ezypay'", $"UPDATE Families SET EziDebit = 1 WHERE FamilyGuid = '{FamilyGuid}'",
                EzyPaySettings($"m-{Guid.NewGuid():N}"))
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        RegisterGateways()
        UploadTheSmithsBankAccount(2)
        Assert.Empty(Messages)
        Dim customer = StandInServers.Kept("ezypay:/v2/billing/customers").Single(Function(c) CStr(c("referenceCode")) = FamilyGuid)
        Dim first = CStr(customer("paymentmethods")?("paymentMethodToken"))
        Dim token = CStr(gblDBConnector.GetSQLValue($"Select PaymentMethod From FamilyPaymentGateway Where FamilyGuid = '{FamilyGuid}'"))
        Assert.NotEqual(first, token)
        Assert.Equal(token, CStr(customer($"paymentmethods/{first}/new")?("newPaymentMethodToken")))
    End Sub

    ' The EziDebit payments report (Print on the download screen) offers, after All, the families
    ' paying by EziDebit.
    <Fact>
    Public Sub J35_TheEziDebitPaymentsReportOffersTheFamiliesPayingByEziDebit()
        NewCentre("report")
        Execute(gblConnectionString, $"UPDATE Families SET EziDebit = 1 WHERE FamilyGuid = '{FamilyGuid}'")
        Using modal = CloseAndKeep(), form As New frmEziDebitReportSelection()
            form.Show()
            Assert.Equal({"All", "Smith Jo"}, CType(form.cmbFamily.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("GuardianName"))))
        End Using
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub J24_APaidEziDebitPaymentOfTheChosenUploadDayIsSetBackToPending()
        NewCentre("j24")
        Dim uploaded = Date.Today.AddDays(-3)
        Execute(gblConnectionString, $"INSERT INTO EziDebitTransactions (EziDebitTransactionsGuid, ChildGuid, FamilyGuid, KMStatus, UploadedDate, EziKmReference, EziPaymentAmount) VALUES
                    ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', 'paid', '{uploaded:yyyy-MM-dd}', 'REF-1', 100), ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', 'paid', '{Date.Today:yyyy-MM-dd}', 'REF-2', 80)")
        Using modal = CloseAndKeep(), form As New frmRemoveEziDebitPayments()
            form.Show()
            form.DateTimePicker1.Value = uploaded
            form.butRefresh.PerformClick()
            Assert.Equal("REF-1", CStr(Assert.Single(form.dgvPayments.Rows.Cast(Of DataGridViewRow)).Cells("EziKmReference").Value))
            form.butSelectAll.PerformClick()
            form.butDelete.PerformClick()
        End Using
        Assert.Empty(Messages)
        Assert.Equal({"pending", "paid"}, Rows("Select KMStatus From EziDebitTransactions Order By EziKmReference").Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub APaymentTheGatewayTookButTheCentreDoesNotKnowIsRestoredToTheFamilyItsReferenceNames()
        NewCentre("restore")
        BookTuesday()
        Call New AccountFeeGenerator().SummariseAccount(ChildGuid, FamilyGuid, Week)
        OnEziDebit()
        ' The Smiths' 100, debited by the gateway as the upload screen asks it to; the centre's own
        ' record of it is lost.
        Dim gateway = Bootstrap.GetCurrentPaymentGateway()
        Dim customer = Threading.Tasks.Task.Run(Function() gateway.UpdateOrCreateCustomerAsync(New DordaNia.Services.PaymentGateways.Primitives.CustomerGateway With {.CustomerId = FamilyGuid, .FirstName = "Jo", .LastName = "Smith"})).Result
        Dim request As New DordaNia.Services.PaymentGateways.Primitives.PaymentRequest With {.CustomerId = FamilyGuid, .GatewayCustomerId = customer.Result.GatewayCustomerId, .TransactionId = Guid.NewGuid().ToString()}
        request.AddItem(New DordaNia.Services.PaymentGateways.Primitives.PaymentRequestItem With {.Amount = 100, .ReferenceCode = ChildGuid})
        request.ReferenceCode = request.GenerateReferenceCode(gateway.ReferenceCodeMaxLength)
        Assert.True(Threading.Tasks.Task.Run(Function() gateway.RequestPaymentAsync(request)).Result.WasSuccessful)
        StandInServers.TestCall($"/stub/ezidebit/payment/{Uri.EscapeDataString(request.ReferenceCode)}", "{""status"": ""S""}")

        Using form As New frmEziDebitRestorePayment()
            form.Show()
            ' The gateway is loaded once the form is up, as a user sees it.
            Dim shown = Date.Now.AddSeconds(1)
            WaitFor(Function() Date.Now > shown)
            form.btnListPayments.PerformClick()
            WaitWhileWorking(Function() form.grdPayments.RowCount = 1 OrElse Messages.Any())
            Assert.True(Messages.Count = 0, String.Join("|", Messages))
            Assert.Equal("Smith, Jo", form.grdPayments.GetRow(0).Cells("FamilyName").Value)
            form.grdPayments.MoveToRowIndex(0)
            Assert.Equal(100D, CDec(form.grdChildren.GetRow(0).Cells("Amount").Value))
            form.btnRestorePayment.PerformClick()
            WaitWhileWorking(Function() form.lsbStatus.Items.Contains(" ## Done") OrElse Messages.Any())
        End Using
        Assert.Empty(Messages)
        Assert.Equal(request.ReferenceCode, CStr(gblDBConnector.GetSQLValue($"Select EziKmReference From EziDebitTransactions Where ChildGuid = '{ChildGuid}' And KMStatus = 'paid'")))
        Assert.Equal(0D, Owing())
    End Sub
End Class

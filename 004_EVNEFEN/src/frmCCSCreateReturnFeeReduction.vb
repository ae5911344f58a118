' Records how much of one week's fee reduction for an enrolment is passed on to the individual and
' how much is not, then submits it through the CCS return fee reduction client. ShowCreateDialog
' stores the payload before showing the form, and Load copies it into the display fields. The
' Calculate button balances the two amounts against the weekly total, using a flag set by
' whichever amount box was edited last. Submit validates the inputs, disables the main panel while
' the asynchronous create call runs, and closes with OK only when the service reports success.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.ReturnFeeReduction
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCCSCreateReturnFeeReduction

    ''' <summary>
    ''' Load, validation, calculation and submit all read this, so the form must not be shown until
    ''' it has been set.
    ''' </summary>
    Private Property mPayload As CreateReturnFeeReductionPayload

    ''' <summary>
    ''' True when the passed-on box was edited most recently, which decides the amount
    ''' btnCalculate_Click keeps and the one it derives. It starts True, so on an untouched form the
    ''' not-passed-on amount is the one derived.
    ''' </summary>
    Private wasAmountPassedOnLastChanged As Boolean = True

    Private FeeReductionClient As IReturnFeeReductionClient

    Private Sub frmCCSCreateReturnFeeReduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FeeReductionClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient).ReturnFeeReduction

        txtEnrolment.Text = mPayload.EnrolmentId
        txtReportStartDate.Text = mPayload.SessionReportStartDate.ToString("dd/MM/yyy")
        txtTotalAmount.Text = mPayload.TotalFeeReductionForWeek.ToString("c2")

        If Not String.IsNullOrEmpty(mPayload.ChildName) Then
            Me.Text = String.Format("{0} - {1}", Me.Text, mPayload.ChildName)
        End If

    End Sub

    ''' <summary>
    ''' Collects every problem before reporting, so the user sees all errors in one message.
    ''' Passed-on must be from 0 to the weekly total, and not-passed-on from 1 to the weekly total.
    ''' </summary>
    Private Function IsFormValid() As Boolean

        Dim validAmountPassedOn As Decimal = 0D
        Dim validAmountNotPassedOn As Decimal = 0D
        Dim errList As New List(Of String)

        If Not Decimal.TryParse(txtAmountPassedOn.Text, validAmountPassedOn) Then
            errList.Add(" - Invalid amount passed on to individual.")
        Else
            If validAmountPassedOn < 0 OrElse validAmountPassedOn > mPayload.TotalFeeReductionForWeek Then
                errList.Add(" - Invalid amount passed on to individual, should be between $ 0 and the total fee reduction for week.")
            End If
        End If

        If Not Decimal.TryParse(txtAmountNotPassedOn.Text, validAmountNotPassedOn) Then
            errList.Add(" - Invalid amount NOT passed on to individual.")
        Else
            If validAmountNotPassedOn < 1 OrElse validAmountNotPassedOn > mPayload.TotalFeeReductionForWeek Then
                errList.Add(" - Invalid amount NOT passed on to individual, should be between $ 1 and the total fee reduction for week.")
            End If
        End If

        If String.IsNullOrWhiteSpace(txtReturnReason.Text) Then
            errList.Add(" - The return reason field is mandatory.")
        End If


        If errList.Count > 0 Then
            Me.ShowErrorMessage(String.Join(Environment.NewLine, errList), "Unsuccessful")
        End If
        Return errList.Count = 0
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' DoEvents lets the disabled panel and wait cursor repaint before the awaited call begins.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.pnMain.Enabled = False
        Me.UseWaitCursor = True
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        Me.pnMain.Enabled = True
        Me.UseWaitCursor = False
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Shared Function ShowCreateDialog(payload As CreateReturnFeeReductionPayload) As DialogResult
        ' Using disposes the form once the modal dialog returns. The payload is assigned before
        ' ShowDialog so that Load can read it.
        Using f As New frmCCSCreateReturnFeeReduction()
            f.mPayload = payload
            Return f.ShowDialog()
        End Using
    End Function

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        Dim amountPassedOn As Decimal = 0D
        Dim amountNotPassedOn As Decimal = 0D
        Const minAmountNotPassedOn As Decimal = 1D
        Dim totalFeeReduction As Decimal = Me.mPayload.TotalFeeReductionForWeek
        ' A failed parse leaves that amount at 0, and both amounts are then capped at the total.
        Decimal.TryParse(Me.txtAmountPassedOn.Text, amountPassedOn)
        Decimal.TryParse(Me.txtAmountNotPassedOn.Text, amountNotPassedOn)

        ' Checking bounds to set correct values.
        If amountPassedOn >= totalFeeReduction Then
            amountPassedOn = totalFeeReduction
        End If

        If amountNotPassedOn >= totalFeeReduction Then
            amountNotPassedOn = totalFeeReduction
        End If

        ' The first true case wins. For example, with a total of 50 and passed-on last edited to
        ' 20, not-passed-on becomes max(1, 30) = 30. Entering 50 gives not-passed-on 1 and
        ' passed-on 49, so at least 1 is always kept back.
        Select Case True

            Case amountPassedOn <= 0 And wasAmountPassedOnLastChanged
                amountPassedOn = 0
                amountNotPassedOn = totalFeeReduction

            Case amountPassedOn > 0 And wasAmountPassedOnLastChanged
                amountNotPassedOn = Math.Max(minAmountNotPassedOn, totalFeeReduction - amountPassedOn)
                amountPassedOn = totalFeeReduction - amountNotPassedOn

            ' Reached only when the not-passed-on box was edited last. With a total of 50 and 10
            ' typed, passed-on becomes 40.
            Case amountNotPassedOn >= minAmountNotPassedOn
                amountPassedOn = Math.Max(0, totalFeeReduction - amountNotPassedOn)

            Case amountNotPassedOn < minAmountNotPassedOn
                ' Raises not-passed-on to the remainder after passed-on, never below 1, and leaves
                ' passed-on as parsed.
                amountNotPassedOn = Math.Max(minAmountNotPassedOn, totalFeeReduction - amountPassedOn)

        End Select

        ' Writing the boxes can raise their TextChanged handlers and so change the last-edited
        ' flag.
        Me.txtAmountPassedOn.Text = amountPassedOn.ToString("n2")
        Me.txtAmountNotPassedOn.Text = amountNotPassedOn.ToString("n2")
    End Sub

    Private Sub txtAmountPassedOn_TextChanged(sender As Object, e As EventArgs) Handles txtAmountPassedOn.TextChanged
        wasAmountPassedOnLastChanged = True
    End Sub

    Private Sub txtAmountNotPassedOn_TextChanged(sender As Object, e As EventArgs) Handles txtAmountNotPassedOn.TextChanged
        wasAmountPassedOnLastChanged = False
    End Sub

    Public Class CreateReturnFeeReductionPayload

        Public Property EnrolmentId As String
        Public Property SessionReportStartDate As Date
        Public Property TotalFeeReductionForWeek As Decimal
        Public Property ChildName As String

    End Class

    ''' <summary>
    ''' Validation runs before the panel is disabled, and the Finally block re-enables it whether
    ''' the call succeeds, fails or throws.
    ''' </summary>
    Private Async Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click

        If Not Me.IsFormValid() Then
            Exit Sub
        End If

        Try
            Me.BeginLongTask()

            Dim request As New VALLANOR.CCS.Client.Entities.ReturnFeeReduction.CcsReturnFeeReduction()
            request.EnrolmentId = Me.mPayload.EnrolmentId
            request.TotalFeeReductionAmount = Me.mPayload.TotalFeeReductionForWeek
            request.SessionReportStartDate = Me.mPayload.SessionReportStartDate
            request.AmountNotPassedOn = DecCheck(Me.txtAmountNotPassedOn.Text)
            request.AmountPassedOn = DecCheck(Me.txtAmountPassedOn.Text)
            request.Reason = Me.txtReturnReason.Text

            Dim response = Await Me.FeeReductionClient.CreateAsync(request, Nothing)

            If response.Success Then
                MessageBox.Show(String.Format("Return fee reduction id #{0} created successfully for the enrolment {1}.",
                                              response.Result.ReturnFeeReductionId, Me.mPayload.EnrolmentId),
                                "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                ' On failure the form stays open so the user can correct the values and submit
                ' again.
                response.ShowMessage()
            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            Me.FinishLongTask()
        End Try

    End Sub

End Class

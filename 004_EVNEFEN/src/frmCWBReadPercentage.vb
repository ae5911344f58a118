' Windows Forms screen that asks the child care client for a percentage figure for this centre's
' provider and service on a chosen date, optionally narrowed to one child, and shows the returned
' figures. Load resolves the client and defaults the date to today. Locate child fills the
' selected-child fields from a lookup dialog. The read button uses those fields when it builds its
' filter, then either fills the read-only boxes or shows the response's message.
Imports System.Windows.Threading
Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.ACCS

Public Class frmCWBReadPercentage
    ''' <summary>
    ''' Lookup table of children, loaded on the first Locate click and reused for every later click.
    ''' </summary>
    Private dtChildren As DataTable
    Private selectedChildRow As DataRow
    ''' <summary>
    ''' The CRN and date of birth are always set and cleared together; the read only adds a child
    ''' filter when the CRN is not blank.
    ''' </summary>
    Private selectedChildCRN As String
    Private selectedChildDateOfBirth As DateTime

    Private uiDispatcher As Dispatcher
    Private _ccsClient As ICCSClient

    Private Sub frmCWBReadPercentage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The read button uses this client, so it must be resolved here before any read.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)

        Me.uiDispatcher = Dispatcher.CurrentDispatcher

        Me.dtpQueryDate.Value = DateTime.Today

    End Sub

    Private Sub FillForm(data As ACCSPercentage)

        ' Passes the raw value as the default too, so that value is shown when no display text is
        ' mapped.
        txtCertApplicationRequired.Text = CCSConstants.ACCS.CertificateOrApplicationToBeSubmitted.GetOrDefault(data.CertificateOfApplicationToBeSubmitted, data.CertificateOfApplicationToBeSubmitted)
        txtNumberOfChildAtRisk.Text = data.NumberOfChildAtRisk.ToString()
        ' "n2" gives two decimals with group separators, e.g. 1234.5 shows as "1,234.50".
        txtPercentage.Text = data.PercentageCap.ToString("n2")
        txtPercentChildAtRisk.Text = data.PercentageOfChildAtRisk.ToString("n2")

        txtProviderId.Text = clsCentreDetails.CCSProviderId
        txtServiceId.Text = clsCentreDetails.CCSServiceID
        txtQueryDate.Text = data.QueryDate.ToString("dd/MM/yyyy")

    End Sub

    Private Sub btnLocateChild_Click(sender As Object, e As EventArgs) Handles btnLocateChild.Click

        If (dtChildren Is Nothing) Then

            dtChildren = ChildWellbeingFormHelpers.LoadChildrenLookupTableWithEnrolmentId()

        End If

        ChildWellbeingFormHelpers.ShowChildrenLookupDialog(dtChildren,
            Sub(selectedRow As DataRow)
                ' The selection is cleared first, so cancelling the dialog or picking a row with a
                ' bad date leaves no child selected.
                Me.selectedChildRow = Nothing
                Me.selectedChildCRN = Nothing
                Me.selectedChildDateOfBirth = Nothing

                Me.lblChildDetails.Text = ""
                Me.btnClear.Visible = False

                If selectedRow IsNot Nothing Then
                    Dim childName = $"{selectedRow("ChildName")}"
                    Dim crn = $"{selectedRow("CRN")}"
                    Dim dateOfBirth As DateTime
                    DateTime.TryParse($"{selectedRow("DOB")}", dateOfBirth)

                    ' Nothing for a DateTime is DateTime.MinValue, which TryParse also sets on
                    ' failure, so this rejects rows whose DOB will not parse.
                    If dateOfBirth <> Nothing Then
                        Me.selectedChildRow = selectedRow
                        Me.selectedChildCRN = crn
                        Me.selectedChildDateOfBirth = dateOfBirth

                        Me.btnClear.Visible = True
                        Me.lblChildDetails.Text = $"{childName}{Environment.NewLine}CRN: {crn} - DOB: {dateOfBirth:dd/MM/yyyy}"
                    End If
                End If
            End Sub)

    End Sub

    Private Sub BeginLongTask()
        pnTop.Enabled = False
        Me.UseWaitCursor = True
        ' DoEvents lets the disabled panel and wait cursor repaint before the awaited call starts.
        Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        pnTop.Enabled = True
        Me.UseWaitCursor = False
        Application.DoEvents()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Me.selectedChildRow = Nothing
        Me.selectedChildCRN = Nothing
        Me.selectedChildDateOfBirth = Nothing

        Me.lblChildDetails.Text = ""
        Me.btnClear.Visible = False
    End Sub

    Private Async Sub btnReadPercentage_Click(sender As Object, e As EventArgs) Handles btnReadPercentage.Click

        BeginLongTask()

        Try

            Dim filter = DataFilter _
                .Create(Of ACCSPercentageDataFilter)() _
                .WithProviderId(clsCentreDetails.CCSProviderId) _
                .WithServiceId(clsCentreDetails.CCSServiceID)

            filter.WithQueryDate(dtpQueryDate.Value)

            ' With no child chosen, the query covers the whole service.
            If Not String.IsNullOrWhiteSpace(selectedChildCRN) Then

                filter.WithChild(selectedChildCRN, selectedChildDateOfBirth)

            End If

            Dim serviceResponse As ReadPercentageServiceResponse = Await _ccsClient.ChildWellbeing _
                .ReadPercentageAsync(filter)

            If serviceResponse.Success Then

                FillForm(serviceResponse.Result)

            Else

                ' On failure the boxes keep whatever an earlier read put there.
                serviceResponse.ShowMessage()

            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Runs on success, failure or exception, so the panel is never left disabled.
            FinishLongTask()
        End Try

    End Sub

End Class

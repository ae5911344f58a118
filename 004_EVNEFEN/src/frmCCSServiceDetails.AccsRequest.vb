' Builds one ACCS cap percentage request from the form's inputs, wraps it in a service update
' keyed by the service ID text, submits it through the CCS client and shows the response message.
' Agencies are attached only when the chosen reason calls for them.
Imports CltAddress = VALLANOR.CCS.Client.Entities.AccountManagement.ClientAccount.Address
Imports SrvcAddress = VALLANOR.CCS.Client.Entities.AccountManagement.Service.Address
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Service
Imports System.Threading.Tasks

Partial Public Class frmCCSServiceDetails
    Inherits Form

#Region "Submitting Changes"

    Private Async Function RequestAccsPercentageChange() As Task

        Dim update As New CCSServiceUpdate With {.ServiceId = txtServiceID.Text}
        Dim accsRequest As New ACCSCapPercentagesRequest
        With accsRequest
            .StartDate = dtpAccsCapStartDate.Value
            ' Interpolation turns a Nothing selection into an empty string rather than a null
            ' reason.
            .Reason = $"{cboxAccsReason.SelectedValue}"
            .SupportingInformation = txtAccsCapSupportingInformation.Text
            ' With the box unticked, EndDate is left unset.
            If chkAccsEndDate.Checked Then .EndDate = dtpAccsCapEndDate.Value
            ' Invalid text makes TryParse store 0 in Percentage, and the request is still
            ' submitted.
            Decimal.TryParse(txtAccsCapPercentage.Text, .Percentage)

            If CCSConstants.AccountManagement.ACCSCapPercentagesReasons.ShouldIncludeListOfAgencies(.Reason) Then
                ' Each line becomes one trimmed agency, with blank lines dropped, so "Alpha", "
                ' ", " Beta " gives two agencies.
                .Agencies =
                    txtAccsListOfAgencies.Text.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries) _
                    .Where(Function(name) Not String.IsNullOrWhiteSpace(name)) _
                    .Select(Function(name) New ACCSCapPercentagesAgency(name.Trim)) _
                    .ToList
            End If

        End With

        update.ACCSCapPercentages = New List(Of ACCSCapPercentagesRequest) From {accsRequest}

        Dim response = Await _ccsClient.AccountManagement.SubmitServiceAsync(update)
        response.ShowMessage

    End Function

#End Region

End Class

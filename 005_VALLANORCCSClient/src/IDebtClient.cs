/*
 * Covers debt work: filtered reads of debts and of alternative payment arrangements, submission of
 * a new arrangement, and upload of supporting documents.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Debts;

namespace VALLANOR.CCS.Client;

public interface IDebtClient
{
    Task<IEnumerable<CcsDebt>> GetDebtsAsync(DebtDataFilter dataFilter, CancellationToken cancellationToken = default);

    Task<IEnumerable<CcsDebtAlternativePaymentArrangement>> GetAlternativePaymentArrangementsAsync(
        AlternativePaymentArrangementDataFilter dataFilter,
        CancellationToken cancellationToken = default);

    Task<CreateAlternativePaymentResponse> SubmitAlternativePaymentArrangement(
        CcsDebtAlternativePaymentArrangement arrangement,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// Uses the same SupportingDocument and DocumentsUploadServiceResponse types as
    /// IACCSClient.UploadSupportingDocumentsAsync, named here by qualified path.
    /// </summary>
    Task<Entities.Common.Responses.DocumentsUploadServiceResponse> UploadSupportingDocumentsAsync(
        IEnumerable<Entities.Common.SupportingDocument> documents, CancellationToken cancellationToken = default);
}

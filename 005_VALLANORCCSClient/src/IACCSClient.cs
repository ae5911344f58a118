/*
 * Defines the client that ICCSClient exposes as ChildWellbeing. It queries, submits and cancels
 * certificates and updates a certificate's state or territory. It also queries and applies for
 * determinations, uploads supporting documents, reads percentages and advises that a child is no
 * longer at risk. Reads take a data filter plus optional FluentExpandOptions, and writes return
 * response objects.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.ACCS;
using VALLANOR.CCS.Client.Entities.Common.Responses;

namespace VALLANOR.CCS.Client;

public interface IACCSClient
{
    Task<IEnumerable<ACCSCertificate>> GetCertificatesAsync(CertificateDataFilter dataFilter,
        FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default);

    Task<SubmitCertificateServiceResponse> SubmitCertificateAsync(ACCSCertificate certificate,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// Targets an existing certificate by id and sends only the state or territory body, not the
    /// whole ACCSCertificate.
    /// </summary>
    Task<ServiceResponse> UpdateStateTerritoryAsync(string certificateId,
        StateTerritoryBodyUpdate stateTerritory, CancellationToken cancellationToken = default);

    /// <summary>
    /// Needs the certificate id, a reason and a declarationGiven flag; the CancellationToken is
    /// unrelated to this business cancellation.
    /// </summary>
    Task<ServiceResponse> CancelCertificateAsync(string certificateId, string reason,
        bool declarationGiven,
        CancellationToken cancellationToken = default);

    Task<IEnumerable<ACCSDetermination>> GetDeterminationsAsync(DeterminationDataFilter dataFilter,
        FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default);

    Task<ApplyForDeterminationResponse> ApplyForDeterminationAsync(ACCSDetermination determination,
        CancellationToken cancellationToken = default);

    Task<DocumentsUploadServiceResponse> UploadSupportingDocumentsAsync(
        IEnumerable<Entities.Common.SupportingDocument> documents, CancellationToken cancellationToken = default);

    Task<ReadPercentageServiceResponse>
        ReadPercentageAsync(ACCSPercentageDataFilter dataFilter, CancellationToken cancellationToken = default);

    Task<ServiceResponse> AdviseChildNoLongerAtRiskAsync(ChildNoLongerAtRiskRequest request,
        CancellationToken cancellationToken = default);
}

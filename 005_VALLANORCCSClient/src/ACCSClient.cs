/*
 * Wraps the ACCS certificate, determination, supporting-document, percentage and
 * child-no-longer-at-risk operations around the request helpers that GenericCCSClient provides.
 * The read methods build a query through For<T>(), add a filter and an expansion list, and return
 * its QueryAsync task. The write methods check their arguments, then hand the entity to PostAsync
 * or PatchAsync. Updates and cancellation address one certificate by appending ('id') to the
 * entity endpoint that EntityUtils describes. Cancellation first awaits the service configuration,
 * so the request body can carry the configured service and provider IDs.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities;
using VALLANOR.CCS.Client.Entities.Common;
using VALLANOR.CCS.Client.Entities.Common.Responses;
using VALLANOR.CCS.Client.Utils;
using Microsoft.Extensions.Logging;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using ACCSCertificate = VALLANOR.CCS.Client.Entities.ACCS.ACCSCertificate;
using ACCSDetermination = VALLANOR.CCS.Client.Entities.ACCS.ACCSDetermination;
using ACCSPercentage = VALLANOR.CCS.Client.Entities.ACCS.ACCSPercentage;
using ApplyForDeterminationResponse = VALLANOR.CCS.Client.Entities.ACCS.ApplyForDeterminationResponse;
using ReadPercentageServiceResponse = VALLANOR.CCS.Client.Entities.ACCS.ReadPercentageServiceResponse;
using SubmitCertificateServiceResponse = VALLANOR.CCS.Client.Entities.ACCS.SubmitCertificateServiceResponse;

namespace VALLANOR.CCS.Client
{
    public sealed class ACCSClient : GenericCCSClient, IACCSClient
    {
        /// <summary>
        /// Upload path passed to the base upload helper; this is a v3.0 route, while DebtClient
        /// passes its own v1.0 debts path.
        /// </summary>
        private const string SupportingDocumentEndpoint = "/rest/ccs/v3.0/accs/supportingdocuments";

        public ACCSClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }
        
        public Task<System.Collections.Generic.IEnumerable<ACCSCertificate>> GetCertificatesAsync(
            CertificateDataFilter dataFilter, FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default)
        {
            // The method is not async, so this exception reaches the caller directly instead of
            // being stored in a returned task.
            if (dataFilter == null)
            {
                throw new ArgumentNullException(nameof(dataFilter));
            }

            // With no expandTo, RiskReasons and SupportingDocuments are expanded. A non-null
            // expandTo replaces these defaults entirely rather than adding to them.
            var expandOptions = expandTo ?? FluentExpandOptions.Create().To("RiskReasons", "SupportingDocuments");

            return For<ACCSCertificate>()
                .FilterBy(dataFilter)
                .Expand(expandOptions)
                .QueryAsync(cancellationToken);
        }

        public Task<SubmitCertificateServiceResponse> SubmitCertificateAsync(
            ACCSCertificate certificate, CancellationToken cancellationToken = default)
        {
            if (certificate == null)
            {
                throw new ArgumentNullException(nameof(certificate));
            }

            // The certificate is sent unchanged as the POST body, and the result is read as the
            // ACCS-specific submit response.
            return PostAsync<ACCSCertificate, SubmitCertificateServiceResponse>(certificate, cancellationToken);
        }

        public Task<ServiceResponse> UpdateStateTerritoryAsync(
            string certificateId, Entities.ACCS.StateTerritoryBodyUpdate stateTerritory, CancellationToken cancellationToken = default)
        {
            // A null, empty or whitespace-only ID is rejected here, and every such case raises
            // ArgumentNullException.
            if (string.IsNullOrWhiteSpace(certificateId))
            {
                throw new ArgumentNullException(nameof(certificateId));
            }

            if (stateTerritory == null)
            {
                throw new ArgumentNullException(nameof(stateTerritory));
            }

            // Example: for certificateId abc this gives the certificate endpoint followed by
            // ('abc'), the key-in-parentheses form that addresses a single entity.
            var endpoint = $@"{EntityUtils.GetEntityDescription<ACCSCertificate>().Endpoint}('{certificateId}')";
            return PatchAsync<Entities.ACCS.StateTerritoryBodyUpdate, ServiceResponse>(stateTerritory, endpoint, cancellationToken);
        }

        /// <summary>
        /// Because this method is async, argument exceptions are not thrown at the call; they
        /// surface when the returned task is awaited.
        /// </summary>
        public async Task<ServiceResponse> CancelCertificateAsync(
            string certificateId, string reason, bool declarationGiven, CancellationToken cancellationToken = default)
        {
            if (string.IsNullOrWhiteSpace(certificateId))
            {
                throw new ArgumentNullException(nameof(certificateId));
            }

            // Unlike the ID check, a blank reason raises ArgumentException with a message rather
            // than ArgumentNullException.
            if (string.IsNullOrWhiteSpace(reason))
            {
                throw new ArgumentException("Invalid reason of the cancellation.");
            }

            var endpointDescription = EntityUtils.GetEntityDescription<ACCSCertificate>();
            var endpoint = $"{endpointDescription.Endpoint}('{certificateId}')";

            // Awaited before the body is built, because the cancel request must carry the
            // configured ServiceId and ProviderId, which callers do not supply.
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            var request = new Entities.ACCS.CancelCertificateRequest
            {
                ServiceId = serviceConfiguration.ServiceId,
                ProviderId = serviceConfiguration.ProviderId,
                DeclarationGiven = declarationGiven,
                ReasonForCancellation = reason
            };

            // PATCHes the same single-certificate address that UpdateStateTerritoryAsync uses,
            // with the cancellation fields as the body.
            return await PatchAsync<Entities.ACCS.CancelCertificateRequest, ServiceResponse>(request, endpoint, cancellationToken)
                .ConfigureAwait(false);
        }

        public Task<IEnumerable<ACCSDetermination>> GetDeterminationsAsync(
            DeterminationDataFilter dataFilter, FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default)
        {
            if (dataFilter == null)
            {
                throw new ArgumentNullException(nameof(dataFilter));
            }

            // Defaults to expanding SupportingDocuments only. A caller-supplied expandTo replaces
            // this default instead of extending it.
            var expandOptions = expandTo ?? FluentExpandOptions.Create("SupportingDocuments");

            // Expand is called before FilterBy here, the reverse of GetCertificatesAsync. Each
            // call sets its own part of the command, and nothing is sent until QueryAsync.
            return For<ACCSDetermination>()
                .Expand(expandOptions)
                .FilterBy(dataFilter)
                .QueryAsync(cancellationToken);
        }

        public Task<ApplyForDeterminationResponse> ApplyForDeterminationAsync(
            ACCSDetermination determination, CancellationToken cancellationToken = default)
        {
            if (determination == null)
            {
                throw new ArgumentNullException(nameof(determination));
            }

            return PostAsync<ACCSDetermination, ApplyForDeterminationResponse>(determination, cancellationToken);
        }

        public Task<DocumentsUploadServiceResponse> UploadSupportingDocumentsAsync(
            IEnumerable<SupportingDocument> documents, CancellationToken cancellationToken = default)
        {
            // Materialised once, so the ID check and the upload enumerate the same items. A null
            // documents argument makes ToList throw here.
            var supportingDocuments = documents.ToList();
            // Any document with a null, empty or whitespace Id stops the whole upload before a
            // request is sent. An empty list passes the check.
            if (supportingDocuments.Any(s => string.IsNullOrWhiteSpace(s.Id)))
            {
                throw new InvalidOperationException("All documents should have an ID specified.");
            }

            // Delegates to the base overload that takes an explicit endpoint, passing the ACCS
            // supporting-document path.
            return UploadSupportingDocumentsAsync(SupportingDocumentEndpoint, supportingDocuments, cancellationToken);
        }

        public Task<ReadPercentageServiceResponse> ReadPercentageAsync(
            ACCSPercentageDataFilter dataFilter, CancellationToken cancellationToken = default)
        {
            // The query text comes from the filter's own ToQueryString rather than from a fluent
            // command, so no $filter or $expand prefix is added. The result is the percentage
            // endpoint, a '?', and that text.
            var endpoint = $"{EntityUtils.GetEntityDescription<ACCSPercentage>().Endpoint}?" +
                           $"{dataFilter.ToQueryString()}";
            
            // Reads the response as one ReadPercentageServiceResponse object, not as a list of
            // entities.
            return GetEntityAsync<ReadPercentageServiceResponse>(endpoint, cancellationToken);
        }

        public Task<ServiceResponse> AdviseChildNoLongerAtRiskAsync(
            Entities.ACCS.ChildNoLongerAtRiskRequest request, CancellationToken cancellationToken = default)
        {
            // No argument checks are made; the request goes straight to PostAsync.
            return PostAsync<Entities.ACCS.ChildNoLongerAtRiskRequest, ServiceResponse>(request, cancellationToken);
        }
    }
}

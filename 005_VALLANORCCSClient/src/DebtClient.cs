/*
 * Queries debts and alternative payment arrangements, submits a new arrangement, and uploads debt
 * supporting documents through the GenericCCSClient helpers. Each query needs a filter and applies
 * it without any expansion. Submission posts the arrangement and returns the creation response.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Common;
using VALLANOR.CCS.Client.Entities.Common.Responses;
using VALLANOR.CCS.Client.Entities.Debts;
using Microsoft.Extensions.Logging;
using System;
using System.Collections.Generic;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using CcsDebt = VALLANOR.CCS.Client.Entities.Debts.CcsDebt;
using CcsDebtAlternativePaymentArrangement = VALLANOR.CCS.Client.Entities.Debts.CcsDebtAlternativePaymentArrangement;
using CreateAlternativePaymentResponse = VALLANOR.CCS.Client.Entities.Debts.CreateAlternativePaymentResponse;

namespace VALLANOR.CCS.Client
{
    public sealed class DebtClient : GenericCCSClient, IDebtClient
    {
        /// <summary>
        /// v1.0 debts upload path, passed to the base upload helper in place of the ACCS v3.0 path.
        /// </summary>
        private const string UploadSupportingDocumentsEndpoint = "/rest/ccs/v1.0/debts/supportingdocuments";

        public DebtClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public Task<IEnumerable<CcsDebt>> GetDebtsAsync(DebtDataFilter dataFilter, CancellationToken cancellationToken = default)
        {
            // The method is not async, so a missing filter throws at the call itself rather than
            // through the returned task.
            if (dataFilter == null)
            {
                throw new ArgumentNullException(nameof(dataFilter));
            }

            // There is no Expand call, so only the filter shapes the query.
            return For<CcsDebt>()
                .FilterBy(dataFilter)
                .QueryAsync(cancellationToken);
        }

        public Task<IEnumerable<CcsDebtAlternativePaymentArrangement>> GetAlternativePaymentArrangementsAsync(AlternativePaymentArrangementDataFilter dataFilter, CancellationToken cancellationToken = default)
        {
            if (dataFilter == null)
            {
                throw new ArgumentNullException(nameof(dataFilter));
            }

            return For<CcsDebtAlternativePaymentArrangement>()
                .FilterBy(dataFilter)
                .QueryAsync(cancellationToken);
        }

        /// <summary>
        /// A missing arrangement is rejected before anything is sent. Otherwise the arrangement is
        /// posted as-is and the result is read as a CreateAlternativePaymentResponse.
        /// </summary>
        public Task<CreateAlternativePaymentResponse> SubmitAlternativePaymentArrangement(CcsDebtAlternativePaymentArrangement arrangement, CancellationToken cancellationToken = default)
        {
            if (arrangement == null)
            {
                throw new ArgumentNullException(nameof(arrangement));
            }

            return PostAsync<CcsDebtAlternativePaymentArrangement, CreateAlternativePaymentResponse>(arrangement, cancellationToken);
        }

        public Task<DocumentsUploadServiceResponse> UploadSupportingDocumentsAsync(
            IEnumerable<SupportingDocument> documents, CancellationToken cancellationToken = default)
        {
            // Unlike the ACCS upload, document IDs are not checked here; the sequence goes to the
            // base helper as given.
            return UploadSupportingDocumentsAsync(UploadSupportingDocumentsEndpoint, documents, cancellationToken);
        }
    }
}

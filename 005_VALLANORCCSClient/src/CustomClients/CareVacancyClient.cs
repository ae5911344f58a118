using VALLANOR.CCS.Client.Entities.CareVacancy;
using Microsoft.Extensions.Logging;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client.CustomClients
{
    public sealed class CareVacancyClient : GenericCCSClient, ICareVacancyClient
    {
        public CareVacancyClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public Task<ServiceResponse> SubmitAsync(MyChildData myChildData, CancellationToken cancellationToken = default)
            => PostAsync(myChildData, cancellationToken);
    }
}

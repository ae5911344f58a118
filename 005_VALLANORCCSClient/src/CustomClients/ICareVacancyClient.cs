/*
 * Defines one cancellable async call that submits MyChildData and yields a ServiceResponse.
 */
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.Entities.CareVacancy;

namespace VALLANOR.CCS.Client.CustomClients;

public interface ICareVacancyClient
{
    Task<ServiceResponse> SubmitAsync(MyChildData myChildData,
        CancellationToken cancellationToken = default);
}

/*
 * Supplies a CCSServiceConfiguration through an asynchronous, cancellable call.
 */
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    public interface ICCSServiceConfigurationAccessor
    {
        Task<CCSServiceConfiguration> GetConfigAsync(CancellationToken cancellationToken = default);
    }
}

/*
 * Fetches an access token string; caching is on unless the caller passes false.
 */
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client;

public interface ICCSAuthClient
{
    Task<string> GetAccessTokenAsync(bool cacheEnabled = true, CancellationToken cancellationToken = default);
}

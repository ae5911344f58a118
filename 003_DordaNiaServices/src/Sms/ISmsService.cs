/*
 * Contract for sending an SMS text to one destination or to several. Each call accepts an optional
 * cancellation token.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;

namespace DordaNia.Services.Sms
{
    public interface ISmsService
    {
        Task SendTextAsync(string text, string destination, CancellationToken cancellationToken = default);

        Task SendTextAsync(string text, IEnumerable<string> destination, CancellationToken cancellationToken = default);
    }
}

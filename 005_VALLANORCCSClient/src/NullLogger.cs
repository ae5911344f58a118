using Microsoft.Extensions.Logging;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Logger used when no logger factory is given: it writes nothing.
    /// </summary>
    internal static class NullLogger<T>
    {
        public static ILogger<T> Empty() => Microsoft.Extensions.Logging.Abstractions.NullLogger<T>.Instance;
    }
}

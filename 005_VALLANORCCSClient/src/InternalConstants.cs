using System.Globalization;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Json;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// The JSON settings shared by every request and response body: the contract resolver applies
    /// each member's JsonPropertyBehaviour, and numbers and dates use the invariant culture.
    /// </summary>
    internal static class InternalConstants
    {
        public static readonly JsonSerializerSettings DefaultJsonSettings = new JsonSerializerSettings
        {
            ContractResolver = CustomContractResolver.Instance,
            Culture = CultureInfo.InvariantCulture,
        };

        public static readonly JsonSerializer DefaultSerializer = JsonSerializer.Create(DefaultJsonSettings);
    }
}

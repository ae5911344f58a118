/*
 * Reads payment settings by key, either as strings or as typed values, with a caller-supplied
 * default. It can also return all settings as a read-only dictionary.
 */
using System.Collections.Generic;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    public interface IPaymentSettings
    {
        string Get(string key, string @default = null);

        T Get<T>(string key, T @default = default(T));

        IReadOnlyDictionary<string, string> GetAll();
    }
}

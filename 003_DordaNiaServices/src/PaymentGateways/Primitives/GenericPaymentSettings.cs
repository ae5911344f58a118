using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// Gateway settings held as key and text value (as the settings table stores them).
    /// </summary>
    public class GenericPaymentSettings : IPaymentSettings
    {
        private readonly IReadOnlyDictionary<string, string> _settings;

        public GenericPaymentSettings(IDictionary<string, string> settings)
        {
            _settings = new ReadOnlyDictionary<string, string>(
                new Dictionary<string, string>(settings ?? new Dictionary<string, string>()));
        }

        public string Get(string key, string @default = null)
        {
            return _settings.TryGetValue(key, out var value) ? value : @default;
        }

        public T Get<T>(string key, T @default = default(T))
        {
            if (!_settings.TryGetValue(key, out var value))
            {
                return @default;
            }

            return Utils.TryConvert(value, @default);
        }

        public IReadOnlyDictionary<string, string> GetAll()
        {
            return _settings;
        }
    }
}

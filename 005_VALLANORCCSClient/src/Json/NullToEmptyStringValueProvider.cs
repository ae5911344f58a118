/*
 * Value provider over a single property that reports a null string as an empty string when read
 * and sets values unchanged. Non-string properties pass through as they are.
 */
namespace VALLANOR.CCS.Client.Json
{
    using System.Reflection;

    using Newtonsoft.Json.Serialization;

    internal class NullToEmptyStringValueProvider : IValueProvider
    {
        private readonly PropertyInfo propertyInfo;
        private readonly bool isStringType;

        public NullToEmptyStringValueProvider(PropertyInfo propertyInfo)
        {
            this.propertyInfo = propertyInfo;
            // The type check is done once here instead of on every read.
            this.isStringType = propertyInfo.PropertyType == typeof(string);
        }

        public object GetValue(object target)
        {
            var value = this.propertyInfo.GetValue(target);
            return this.isStringType && value == null ? "" : value;
        }

        public void SetValue(object target, object value)
        {
            this.propertyInfo.SetValue(target, value);
        }
    }
}

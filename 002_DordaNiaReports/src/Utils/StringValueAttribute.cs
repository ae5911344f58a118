using System;

namespace DordaNia.Reports.Utils
{
    /// <summary>
    /// Holds a fixed string that can be attached to a member, such as an enum field, and read back
    /// through Value.
    /// </summary>
    class StringValueAttribute : Attribute
    {
        private readonly string _value;

        public StringValueAttribute(string value)
        {
            _value = value;
        }

        /// <summary>
        /// Get the stored string value
        /// </summary>
        /// <returns>The string value of the item</returns>
        public string Value => _value;
    }
}

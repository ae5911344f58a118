// <summary>
// The generic extensions.
// </summary>

namespace DordaNia.Services
{
    using System.Linq;

    /// <summary>
    /// The generic extensions.
    /// </summary>
    public static class GenericExtensions
    {
        /// <summary>
        /// Get first 'n' characters.
        /// </summary>
        /// <param name="content">
        /// The content.
        /// </param>
        /// <param name="count">
        /// The count.
        /// </param>
        /// <returns>
        /// The <see cref="string"/>.
        /// </returns>
        public static string TakeFirst(this string content, int count = 0)
        {
            // A null content gives an empty string; a count of zero or less also gives an empty
            // string. A count longer than the content returns the whole content.
            return string.Join(string.Empty, content?.Take(count) ?? Enumerable.Empty<char>());
        }
    }
}

using System.Collections;
using System.Collections.Generic;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities
{
    /// <summary>
    /// Represents the list of payments this is returned from the server.
    /// </summary>
    /// <seealso cref="T:System.Collections.Generic.IEnumerable&lt;CCSServiceProxy.CCMS.Entities.Payment&gt;" />
    [JsonObject]
    public class ListOfPayments : IEnumerable<Payment>
    {
        /// <inheritdoc/>
        public IEnumerator<Payment> GetEnumerator()
        {
            // Returns a null enumerator when Payment is null, so a foreach over this list would
            // throw in that case.
            return Payment?.GetEnumerator();
        }

        /// <inheritdoc/>
        IEnumerator IEnumerable.GetEnumerator()
        {
            return Payment?.GetEnumerator();
        }

        /// <summary>
        /// Gets or sets the list of payments.
        /// </summary>
        public List<Payment> Payment { get; set; } = new List<Payment>();
    }
}

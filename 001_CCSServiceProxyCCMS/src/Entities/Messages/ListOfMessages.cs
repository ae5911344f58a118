using System.Collections;
using System.Collections.Generic;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities.Messages
{
    /// <summary>
    /// Represents the list of messages this is returned from the server.
    /// </summary>
    /// <seealso cref="T:System.Collections.Generic.IEnumerable&lt;CCSServiceProxy.CCMS.Entities.Messages.Message&gt;" />
    [JsonObject]
    public class ListOfMessages : IEnumerable<Message>
    {
        /// <inheritdoc />
        public IEnumerator<Message> GetEnumerator()
        {
            // Returns null when Message is null, so foreach would throw in that case. The list
            // starts out empty, so this happens only when something sets it to null.
            return Message?.GetEnumerator();
        }

        /// <inheritdoc />
        IEnumerator IEnumerable.GetEnumerator()
        {
            return Message?.GetEnumerator();
        }

        /// <summary>
        /// Gets or sets the list of messages.
        /// </summary>
        public List<Message> Message { get; set; } = new List<Message>();
    }
}

namespace CCSServiceProxy.CCMS.Entities.Messages
{
    /// <summary>
    /// Represents the messaging entity.
    /// </summary>
    public class MessagesOutput : ResponseBaseEntity
    {
        /// <summary>
        /// Gets or sets the retrieval of the messages.
        /// </summary>
        /// <value>
        /// The retrieve messages.
        /// </value>
        public ListOfMessages ListOfMessages { get; set; }
    }
}

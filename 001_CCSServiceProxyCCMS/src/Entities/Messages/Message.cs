using System;

namespace CCSServiceProxy.CCMS.Entities.Messages
{
    /// <summary>
    /// Represents a single message item.
    /// </summary>
    public class Message
    {
        /// <summary>
        /// Gets or sets the approval identifier.
        /// </summary>
        /// <value>
        /// The approval identifier.
        /// </value>
        public string ApprovalId { get; set; }

        /// <summary>
        /// Gets or sets the message identifier.
        /// </summary>
        /// <value>
        /// The message identifier.
        /// </value>
        public string MessageId { get; set; }

        /// <summary>
        /// Gets or sets the message generated date/time.
        /// </summary>
        public DateTime Generated { get; set; }

        /// <summary>
        /// Gets or sets the message source, usually the system which generated the message.
        /// </summary>
        public string Source { get; set; }

        /// <summary>
        /// Gets or sets the source identifier.
        /// </summary>
        public string SourceId { get; set; }

        /// <summary>
        /// Gets or sets the message type.
        /// </summary>
        /// <value>
        /// The message type.
        /// </value>
        public string Type { get; set; }

        /// <summary>
        /// Gets or sets the message date of effect.
        /// </summary>
        /// <value>
        /// The message date of effect.
        /// </value>
        public DateTime DateOfEffect { get; set; }

        /// <summary>
        /// Gets or sets the message comments.
        /// </summary>
        public string Comments { get; set; }
    }
}

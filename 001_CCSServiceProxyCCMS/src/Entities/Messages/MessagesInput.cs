using System;

namespace CCSServiceProxy.CCMS.Entities.Messages
{
    /// <summary>
    /// Represents the messaging entity.
    /// Inherits from BaseEntity.
    /// </summary>
    public class MessagesInput : BaseEntity
    {
        /// <summary>
        /// Gets or sets start date for message retrieval.
        /// </summary>
        /// <value>
        /// The start date for message retrieval.
        /// </value>
        public DateTime? StartDate { get; set; }

        /// <summary>
        /// Gets or sets end date for message retrieval.
        /// </summary>
        /// <value>
        /// The end date for message retrieval.
        /// </value>
        public DateTime? EndDate { get; set; }

        /// <summary>
        /// Gets or sets a value indicating whether [only new messages].
        /// </summary>
        /// <value>
        ///   <c>true</c> if [only new messages]; otherwise, <c>false</c>.
        /// </value>
        public string OnlyNewMessages { get; set; } = "Y";
    }
}

using System.Runtime.CompilerServices;

namespace CCSServiceProxy.CCMS.Entities
{
    /// <summary>
    /// Represents the standard CCMS response.
    /// </summary>
    public abstract class ResponseBaseEntity
    {
        /// <summary>
        /// Gets or sets the transaction id.
        /// </summary>
        public string TransactionId { get; set; }

        /// <summary>
        /// Gets or sets the return code.
        /// </summary>
        public int ReturnCode { get; set; }

        /// <summary>
        /// Gets or sets the return error.
        /// </summary>
        public string ReturnError { get; set; }

        /// <summary>
        /// Gets or sets the return message.
        /// </summary>
        public string ReturnMessage { get; set; }

        /// <summary>
        /// Gets or sets the last page.
        /// </summary>
        public string LastPage { get; set; }
    }
}

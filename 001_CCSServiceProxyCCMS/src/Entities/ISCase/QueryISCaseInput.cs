using System;

namespace CCSServiceProxy.CCMS.Entities.ISCase
{
    /// <summary>
    /// Represents IS case query input.
    /// Inherits from <see cref="BaseEntity"/>.
    /// </summary>
    public class QueryISCaseInput : BaseEntity
    {
        /// <summary>
        /// Gets or sets the IS Case Identifier.
        /// </summary>
        public string ISCaseId { get; set; }

        /// <summary>
        /// Gets or sets the start date for IS.
        /// </summary>
        public DateTime? ISStartDateFrom { get; set; }

        /// <summary>
        /// Gets or sets the start date to for IS.
        /// </summary>
        public DateTime? ISStartDateTo { get; set; }

        /// <summary>
        /// Gets or sets the end date for IS.
        /// </summary>
        public DateTime? ISEndDateFrom { get; set; }

        /// <summary>
        /// Gets or sets the end date to for IS.
        /// </summary>
        public DateTime? ISEndDateTo { get; set; }

        /// <summary>
        /// Gets or sets the empty end date for IS.
        /// </summary>
        public string ISEndDateEmpty { get; set; }

        /// <summary>
        /// Gets or sets the IS Case Type.
        /// </summary>
        public string ISCaseType { get; set; }

        /// <summary>
        /// Gets or sets the Status.
        /// </summary>
        public string Status { get; set; }
    }
}

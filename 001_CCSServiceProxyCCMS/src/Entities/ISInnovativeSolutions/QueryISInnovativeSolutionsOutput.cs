using System;
using System.Collections;
using System.Collections.Generic;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities.ISInnovativeSolutions
{
    /// <summary>
    /// Represents query innovative solutions output.
    /// Inherits from <see cref="ResponseBaseEntity" />
    /// </summary>
    public class QueryISInnovativeSolutionsOutput : ResponseBaseEntity
    {
        /// <summary>
        /// Null when the response has no claim list.
        /// </summary>
        public ListOfISInnovativeSolutionsCaseClaims ListOfISInnovativeSolutionsCaseClaims { get; set; }
    }

    /// <summary>
    /// JsonObject makes this type serialize as an object with its list property, not as a JSON
    /// array, even though it is enumerable.
    /// </summary>
    [JsonObject]
    public class ListOfISInnovativeSolutionsCaseClaims : IEnumerable<ISInnovativeSolutionsCaseClaim>
    {
        /// <inheritdoc/>
        public IEnumerator<ISInnovativeSolutionsCaseClaim> GetEnumerator()
        {
            // Returns a null enumerator when the list is null, so enumerating it would throw.
            return ISInnovativeSolutionsCaseClaim?.GetEnumerator();
        }

        /// <inheritdoc/>
        IEnumerator IEnumerable.GetEnumerator()
        {
            // Same null behaviour as the generic enumerator above.
            return ISInnovativeSolutionsCaseClaim?.GetEnumerator();
        }

        /// <summary>
        /// Gets or sets the list of case claims.
        /// </summary>
        public List<ISInnovativeSolutionsCaseClaim> ISInnovativeSolutionsCaseClaim { get; set; } = new List<ISInnovativeSolutionsCaseClaim>();
    }

    /// <summary>
    /// Represents an innovative solutions case claim.
    /// </summary>
    public class ISInnovativeSolutionsCaseClaim
    {
        /// <summary>
        /// Gets or sets the approval identifier for this case claim.
        /// </summary>
        public string ApprovalId { get; set; }

        /// <summary>
        /// Gets or sets the innovation ase identifier (the case id where this claim belongs).
        /// </summary>
        public string InnovationCaseId { get; set; }

        /// <summary>
        /// Gets or sets the innovation case claim identifier (the claim id).
        /// </summary>
        public string InnovationCaseClaimId { get; set; }

        /// <summary>
        /// Gets or sets the type of the case claim.
        /// </summary>
        public string CaseType { get; set; }

        /// <summary>
        /// Gets or sets the type of the innovation case claim payment.
        /// </summary>
        public string PaymentType { get; set; }

        /// <summary>
        /// Gets or sets the approved payment amount.
        /// </summary>
        public string ApprovedPaymentAmount { get; set; }

        /// <summary>
        /// Gets or sets the innovation case claim status.
        /// </summary>
        public string CaseClaimStatus { get; set; }

        /// <summary>
        /// Gets or sets the created date.
        /// </summary>
        public DateTime CreateDate { get; set; }

        /// <summary>
        /// Gets or sets the cancellation date (if cancelled).
        /// </summary>
        public DateTime CancelDate { get; set; }

        /// <summary>
        /// Gets or sets the payments of this case claim.
        /// </summary>
        public ListOfPayments ListOfPayments { get; set; }
    }
}

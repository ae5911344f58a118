namespace CCSServiceProxy.CCMS.Entities.ISInnovativeSolutions
{
    /// <summary>
    /// Filter input for the innovative solutions claim query; every property is sent in the query
    /// string.
    /// </summary>
    public class QueryISInnovativeSolutionsInput : BaseEntity
    {
        /// <summary>
        /// Gets or sets the IS case number.
        /// </summary>
        public string CaseId { get; set; }

        /// <summary>
        /// Gets or sets the IS case claim number.
        /// </summary>
        public string CaseClaimId { get; set; }

        /// <summary>
        /// Gets or sets the IS case claim status.
        /// </summary>
        public string CaseClaimStatus { get; set; }
    }
}

using System;

namespace CCSServiceProxy.CCMS.Entities.Remittance
{
    /// <summary>
    /// Remittance Entity.
    /// Inherits from BaseEntity.
    /// </summary>
    public class RemittanceInput : BaseEntity
    {
        /// <summary>
        /// Gets or sets the clearing number.
        /// </summary>
        public string ClearingNumber { get; set; }

        /// <summary>
        /// Gets or sets the date paid From.
        /// </summary>
        public DateTime? DatePaidFrom { get; set; }

        /// <summary>
        /// Gets or sets the date paid To.
        /// </summary>
        public DateTime? DatePaidTo { get; set; }

        /// <summary>
        /// Gets or sets the PaymentLineItemId. ("Remittance Id").
        /// </summary>
        public string PaymentLineItemId { get; set; }
    }
}

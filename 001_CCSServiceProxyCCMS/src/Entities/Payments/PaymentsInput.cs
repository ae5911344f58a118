using System;

namespace CCSServiceProxy.CCMS.Entities.Payments
{
    /// <summary>
    /// CCMS Payment Input class.
    /// Inherits from <see cref="BaseEntity"/>
    /// </summary>
    public class PaymentsInput : BaseEntity
    {
        /// <summary>
        /// Gets or sets the date payment was made (from).
        /// </summary>
        public DateTime? DatePaidFrom { get; set; }

        /// <summary>
        /// Gets or sets the date payment was made (to).
        /// </summary>
        public DateTime? DatePaidTo { get; set; }

        /// <summary>
        /// Gets or sets the bank clearing number the payment was processed against.
        /// </summary>
        public string ClearingNumber { get; set; }

        /// <summary>
        /// Gets or sets the payment identifier recevied from the previous invocation to CCMS.
        /// </summary>
        public string PaymentLineItemId { get; set; }
    }
}

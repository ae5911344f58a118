namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// The internal payment statuses that the status-code mappers translate to and from, and
    /// that the transaction records keep.
    /// </summary>
    public static class PaymentStatus
    {
        public const string TRANSACTION_STATUS_PENDING = "pending";
        public const string TRANSACTION_STATUS_PAID = "paid";
        public const string TRANSACTION_STATUS_FAILED = "failed";
        public const string TRANSACTION_STATUS_CANCELLED = "cancelled";
        public const string TRANSACTION_STATUS_REFUNDED = "refunded";
    }
}

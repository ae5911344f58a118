namespace CCSServiceProxy.CCMS.Entities.Payments
{
    /// <summary>
    /// Payments Reponse Entity.
    /// Inherits from ResponseBaseEntity.
    /// </summary>
    public class PaymentsOutput : ResponseBaseEntity
    {
        /// <summary>
        /// Nested Payments inside Reponse object.
        /// </summary>
        public ListOfPayments ListOfPayments { get; set; }
    }
}

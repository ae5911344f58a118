namespace CCSServiceProxy.CCMS.Entities.Remittance
{
    /// <summary>
    /// Remittance Response Entity.
    /// Inherits from ResponseBaseEntity.
    /// </summary>
    public class RemittanceOutput : ResponseBaseEntity
    {
        /// <summary>
        /// The Remittance Details Container.
        /// </summary>
        public ListOfPayments ListOfPayments { get; set; }
    }
}

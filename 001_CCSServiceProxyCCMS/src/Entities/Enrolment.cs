namespace CCSServiceProxy.CCMS.Entities
{
    /// <summary>
    /// Represents the claim enrolment.
    /// </summary>
    public class Enrolment
    {
        /// <summary>
        /// Gets or sets the enrolment identifier.
        /// </summary>
        public string EnrolmentId { get; set; }
    }
}

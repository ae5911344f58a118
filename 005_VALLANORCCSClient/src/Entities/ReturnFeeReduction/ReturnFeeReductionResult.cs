/*
 * The result pairs an enrolment id with a return fee reduction id.
 */
namespace VALLANOR.CCS.Client.Entities.ReturnFeeReduction
{
    /// <summary>
    /// No JsonProperty attributes are used here, so Newtonsoft matches JSON keys to these property
    /// names, ignoring case when reading.
    /// </summary>
    public class ReturnFeeReductionResult
    {
        public string EnrolmentId { get; set; }

        public string ReturnFeeReductionId { get; set; }
    }
}

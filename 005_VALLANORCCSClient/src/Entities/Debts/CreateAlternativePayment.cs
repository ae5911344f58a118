/*
 * Declares the result of creating an alternative payment arrangement, carrying only the new
 * arrangement id, and a response type that wraps it in GenericServiceResponse.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Debts
{
    public class CreateAlternativePaymentResult
    {
        [JsonProperty("alternativePaymentArrangementID")]
        public string AlternativePaymentId { get; set; }
    }

    public class CreateAlternativePaymentResponse : GenericServiceResponse<CreateAlternativePaymentResult>
    {
    }
}

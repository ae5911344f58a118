using VALLANOR.CCS.Client.Converters;
using System;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    /// <summary>
    /// Read-only lookup of a service's ACCS cap and its current at-risk share for a query date.
    /// ReadPercentageServiceResponse deserialises it under the "ACCSPercentage" root name.
    /// </summary>
    [CCSEntityDescription("accs/percentages", Endpoint = "/rest/ccs/v3.0/accs/percentage")]
    public sealed class ACCSPercentage : CCSEntityBase
    {
        /// <summary>
        /// Provider identification number.
        /// </summary>        
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }

        /// <summary>
        /// Unique number assigned to each service approved.
        /// </summary>        
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        /// <summary>
        /// The date the percentage is queried for.
        /// </summary>        
        [JsonProperty("queryDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime QueryDate { get; set; }

        /// <summary>
        /// The ACCS percentage cap.
        /// </summary>        
        [JsonProperty("ACCSPercentageCap")]
        public decimal PercentageCap { get; set; }

        /// <summary>
        /// The number of children at risk.
        /// </summary>        
        [JsonProperty("numberOfChildAtRisk")]
        public int NumberOfChildAtRisk { get; set; }

        /// <summary>
        /// The percentage of children at risk.
        /// </summary>        
        [JsonProperty("percentageOfChildAtRisk")]
        public decimal PercentageOfChildAtRisk { get; set; }

        /// <summary>
        /// Whether a certificate or an application is to be submitted.
        /// </summary>        
        [JsonProperty("certificateOrApplicationToBeSubmitted")]
        public string CertificateOfApplicationToBeSubmitted { get; set; }
    }
}

using System;
using Newtonsoft.Json;

namespace DordaNia.Services.PaymentGateways.Gateways.EzyPay.Models
{
    /// <summary>
    /// One settlement in EzyPay's settlement list.
    /// </summary>
    public class SettlementItem
    {
        public string Id { get; set; }

        public string Status { get; set; }

        public DateTime? CreatedOn { get; set; }
    }

    /// <summary>
    /// A generated settlement document; Status is "active" once the file can be downloaded from
    /// Url.
    /// </summary>
    public class SettlementFile
    {
        public string Id { get; set; }

        public string Name { get; set; }

        public string Status { get; set; }

        public string Url { get; set; }
    }

    /// <summary>
    /// The period of the outstanding collections report.
    /// </summary>
    public class OutstandingReportPayload
    {
        [JsonProperty("from")]
        public DateTime? From { get; set; }

        [JsonProperty("until")]
        public DateTime? Until { get; set; }
    }

    /// <summary>
    /// Asks EzyPay to collect a failed invoice again; PaymentId goes in the address, not the body.
    /// </summary>
    public class RetryPaymentRequest
    {
        [JsonIgnore]
        public string PaymentId { get; set; }

        [JsonProperty("oneOff")]
        public bool OneOff { get; set; }
    }
}

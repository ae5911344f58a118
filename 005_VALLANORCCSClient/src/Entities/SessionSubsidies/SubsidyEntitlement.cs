/*
 * Describes one subsidy entitlement entry: when it was processed, its type, the amount and
 * subsidised hours as decimals, the recipient, the reason, and the related event id.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.SessionSubsidies
{
    public sealed class SubsidyEntitlement
    {
        [JsonProperty("processedDateTime")]
        public DateTimeOffset ProcessedDateTime { get; set; }
        
        [JsonProperty("type")]
        public string Type { get; set; }
        
        /// <summary>
        /// Both Amount and SubsidisedHours go through NumberJsonConverter into decimals, and either
        /// one stays 0 when its key is missing.
        /// </summary>
        [JsonProperty("amount"), JsonConverter(typeof(NumberJsonConverter))]
        public decimal Amount { get; set; }
        
        [JsonProperty("subsidisedHours"), JsonConverter(typeof(NumberJsonConverter))]
        public decimal SubsidisedHours { get; set; }
        
        [JsonProperty("recipient")]
        public string Recipient { get; set; }
        
        [JsonProperty("reason")]
        public string Reason { get; set; }
        
        /// <summary>
        /// EventId is kept as a plain string; nothing here links it to an EventManagement object.
        /// </summary>
        [JsonProperty("eventID")]
        public string EventId { get; set; }
    }
}

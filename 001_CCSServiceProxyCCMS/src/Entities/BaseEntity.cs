using System;
using System.Collections.Generic;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities
{
    /// <summary>
    /// Represents the base entity that CCMS accepts.
    /// </summary>
    public abstract class BaseEntity
    {
        /// <summary>
        /// Gets or sets the transaction identifier.
        /// </summary>
        [JsonProperty(Order = 0)]
        public string TransactionId { get; set; }

        /// <summary>
        /// Gets or sets the source system code.
        /// </summary>
        [JsonProperty(Order = 1)]
        public string SourceSystemCode { get; set; }

        /// <summary>
        /// Gets or sets the approval identifier.
        /// </summary>
        [JsonProperty(Order = 2)]
        public string ApprovalId { get; set; }

        /// <summary>
        /// Gets or sets the updated since date.
        /// </summary>
        /// <value>
        /// The updated since date.
        /// </value>
        [JsonProperty(Order = 3)]
        public DateTime? UpdatedSince { get; set; }

        /// <summary>
        /// Gets or sets the page number.
        /// </summary>
        [JsonProperty(Order = 4)]
        public int? PageNumber { get; set; }

        /// <summary>
        /// Gets or sets the size of the page.
        /// </summary>
        /// <value>
        /// The size of the page.
        /// </value>
        [JsonProperty(Order = 5)]
        public int? PageSize { get; set; }

        /// <summary>
        /// Updates the settings in the input values.
        /// </summary>
        /// <param name="settings">The settings.</param>
        internal void UpdateSettings(VALLANOR.CCS.Client.CCSServiceConfiguration settings)
        {
            // Values the caller has already set are kept; only empty ones are filled from the
            // settings.
            if (string.IsNullOrEmpty(ApprovalId))
                ApprovalId = settings.ServiceId;

            if (string.IsNullOrEmpty(SourceSystemCode))
                SourceSystemCode = $"{((IDictionary<string, object>)settings.Extra)["CCMS_SourceSystemCode"]}";

            if (string.IsNullOrEmpty(TransactionId))
                TransactionId = Guid.NewGuid().ToString();
        }
    }
}

/*
 * Describes one notification from the notifications endpoint. It carries a timestamp, the provider
 * and service, where it came from, its type, subject and body, and any error codes attached to it.
 */
using System;
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Messages
{
	[CCSEntityDescription("notifications", Endpoint = "/rest/ccs/v2.0/messages/notifications")]
	public sealed class CcsNotification : CCSEntityBase
	{
		[JsonProperty("dateTime")]
		public DateTimeOffset DateTime { get; set; }
		
		[JsonProperty("providerID")]
		public string ProviderId { get; set; }
		
		[JsonProperty("serviceID")]
		public string ServiceId { get; set; }
		
		[JsonProperty("source")]
		public string Source { get; set; }
		
		/// <summary>
		/// Source and SourceId are kept as plain strings; nothing here checks them against each
		/// other.
		/// </summary>
		[JsonProperty("sourceID")]
		public string SourceId { get; set; }
		
		[JsonProperty("type")]
		public string Type { get; set; }
		
		[JsonProperty("body")]
		public string Body { get; set; }
		
		[JsonProperty("subject")]
		public string Subject { get; set; }

        /// <summary>
        /// ErrorCodesToStringListJsonConverter turns the ErrorCodes element into a flat list of
        /// strings. The list starts out empty, so a notification that has no codes still gives back
        /// a non-null list.
        /// </summary>
        [JsonProperty("ErrorCodes"), JsonConverter(typeof(ErrorCodesToStringListJsonConverter))]
		public IList<string> ErrorCodes { get; set; } = new List<string>();
	}
}

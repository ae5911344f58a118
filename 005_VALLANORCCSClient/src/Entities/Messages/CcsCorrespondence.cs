/*
 * Describes one item from the correspondences messages endpoint: its timestamp, provider, service,
 * subject, link, size and MIME type.
 */
using System;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Messages
{
    [CCSEntityDescription("correspondences", Endpoint = "/rest/ccs/v2.0/messages/correspondences")]
    public sealed class CcsCorrespondence : CCSEntityBase
    {
        /// <summary>
        /// DateTimeOffset keeps the UTC offset sent with the timestamp instead of turning it into
        /// local time.
        /// </summary>
        [JsonProperty("dateTime")]
		public DateTimeOffset DateTime { get; set; }		
        
		[JsonProperty("providerID")]
		public string ProviderId { get; set; }
		
		[JsonProperty("serviceID")]
		public string ServiceId { get; set; }
		
		[JsonProperty("subject")]
		public string Subject { get; set; }		

        [JsonProperty("link")]
		public string Link { get; set; }		

        public string GenerateLink()
        {
            return null;
        }
        
        /// <summary>
        /// Size stays the raw string from the JSON and is not parsed into a number.
        /// </summary>
        [JsonProperty("size")]
		public string Size { get; set; }
		
		[JsonProperty("MIMEType")]
        public string MimeType { get; set; }
    }
}

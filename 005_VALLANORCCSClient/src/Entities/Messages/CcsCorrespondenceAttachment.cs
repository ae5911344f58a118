/*
 * Describes a single correspondence fetched from its endpoint, together with its provider, its
 * service and the attachment bytes.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Messages
{
    [CCSEntityDescription("correspondence", Endpoint = "/rest/ccs/v2.0/messages/correspondence")]
    public sealed class CcsCorrespondenceAttachment : CCSEntityBase
    {
        [JsonProperty("attachementsSize")]
		public long AttachmentSize { get; set; }		
        
		[JsonProperty("providerID")]
		public string ProviderId { get; set; }
		
		[JsonProperty("serviceID")]
		public string ServiceId { get; set; }
		
		/// <summary>
		/// Base64ToBinaryJsonConverter reads the attachmentContent text into this byte array.
		/// </summary>
		[JsonProperty("attachmentContent"), JsonConverter(typeof(Converters.Base64ToBinaryJsonConverter))]
		public byte[] AttachmentContent { get; set; }	
    }
}

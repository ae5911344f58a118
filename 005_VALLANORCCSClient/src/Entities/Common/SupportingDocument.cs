/*
 * Describes one uploaded document: its type, id, file name, MIME type and binary content. Every
 * member is virtual so derived types can override it, and null members are left out when the
 * object is written.
 */
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Common
{
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class SupportingDocument
    {
        [JsonProperty("documentType")]
        public virtual string DocumentType { get; set; }

        /// <summary>
        /// The JSON key is uppercase ID, and JsonPropertyBehaviour is given ReadWrite with two true
        /// flags.
        /// </summary>
        [JsonProperty("ID")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadWrite, true, true)]
        public virtual string Id { get; set; }

        [JsonProperty("fileName")]
        public virtual string FileName { get; set; }

        [JsonProperty("MIMEType")]
        public virtual string MIMEType { get; set; }

        /// <summary>
        /// FileContent is a byte array whose JSON form goes through Base64ToBinaryJsonConverter.
        /// </summary>
        [JsonProperty("fileContent")]
        [JsonConverter(typeof(Base64ToBinaryJsonConverter))]
        public virtual byte[] FileContent { get; set; }
    }
}

/*
 * Typed response to a certificate submission; its SubmitCertificateResult holds the certificate ID
 * and child CRN read from the reply.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    public class SubmitCertificateServiceResponse : GenericServiceResponse<SubmitCertificateResult>
    {
    }

    public sealed class SubmitCertificateResult
    {
        [JsonProperty("certificateID")]
        public string CertificateId { get; set; }

        [JsonProperty("childCRN")]
        public string ChildCRN { get; set; }
    }
}
